Imports System.IO.Compression
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Bill reviews of the admin control (Pregledi: the btn_preg_* buttons, the tool_racuni_detail_* and
''' tool_racuni_fis_* tools) and the licence-locked normative reports, behind the licence (nothing here
''' makes or passes a key), against the SQL Server stand-in with data/ and data_reviews/.
''' </summary>
Public Class BillReviewJobTests
    Implements IClassFixture(Of BillReviewJobTests.Program)

    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            MyBase.New("data_reviews")
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    Private Shared Function Day(ByVal d As Date) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_DAY)(Sub(f)
                                                                 f.UltraCalendarMain.CalendarInfo.ActiveDay = f.UltraCalendarMain.CalendarInfo.GetDay(d)
                                                                 f.UltraButton_OK.PerformClick()
                                                             End Sub)
    End Function

    Private Shared Function Period(ByVal d1 As Date, ByVal d2 As Date) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f)
                                                                    f.UltraCalendar_Start.CalendarInfo.ActiveDay = f.UltraCalendar_Start.CalendarInfo.GetDay(d1)
                                                                    f.UltraCalendar_End.CalendarInfo.ActiveDay = f.UltraCalendar_End.CalendarInfo.GetDay(d2)
                                                                    f.UltraButton_OK.PerformClick()
                                                                End Sub)
    End Function

    ''' <summary>Mono's save dialog answered with a file name (its name box, its accept button).</summary>
    Private Shared Function SaveAs(ByVal file As String) As Func(Of Form, Type)
        Return Function(f)
                   If f IsNot Nothing Then
                       Dim box = AllControls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                       box.Text = file
                       DirectCast(f.AcceptButton, Button).PerformClick()
                   End If
                   Return GetType(Form).Assembly.GetType("System.Windows.Forms.CommonDialog+DialogForm")
               End Function
    End Function

    Private Shared Function AllControls(ByVal c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>A key pressed on a control, as the keyboard gives it (the KeyDown handlers).</summary>
    Private Shared Sub PressKey(ByVal c As Control, ByVal key As Keys)
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(key)})
    End Sub

    Private Shared Function Money(ByVal v As Double) As String
        Return v.ToString("####,##0.00")
    End Function

    Private Shared Function Column(ByVal g As UltraGrid, ByVal key As String) As String()
        Return g.Rows.Cast(Of UltraGridRow)().Select(Function(r) CStr(r.Cells(key).Value)).ToArray()
    End Function

    ''' <summary>The calls of proc logged since the index given.</summary>
    Private Function Calls(ByVal proc As String, ByVal since As Integer) As List(Of String)
        Return P.Log().Skip(since).Where(Function(l) l.StartsWith("EXEC " & proc & " ")).ToList()
    End Function

    ' Pregledi > Svi računi: the list and its total from the answer (the whole span of dates asked), a
    ' bill picked and its details opened (Pregledi_Get_RACUN_BY_ID with its id); Dnevna lista: the
    ' day's list, then Tisak > Excel saved as a real workbook holding the bills.
    <Fact>
    Public Sub All_bills_and_a_days_bills_with_a_bills_details_and_Excel()
        Dim before = P.Log().Count
        Dim numbers As String() = Nothing, tables As String() = Nothing, total As String = Nothing
        Dim detail As New Dictionary(Of String, String)
        P.RunJob(Sub(uc) uc.btn_preg_svi_racuni.PerformClick(),
                 ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Main)(Sub(f)
                                                                             Dim g = ZalnoNorProgram.Grid(f)
                                                                             numbers = Column(g, "rz_broj_full")
                                                                             tables = Column(g, "st_description")
                                                                             total = f.lbl_TOTAL.Text
                                                                             g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CInt(r.Cells("rz_id_pk").Value) = 102)
                                                                             f.UltraButton_PregledSadrzaja.PerformClick()
                                                                             f.UltraButton_Cancel.PerformClick()
                                                                         End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_Item)(Sub(f)
                                                                        detail("broj") = f.lbl_broj.Text
                                                                        detail("iznos") = f.lbl_iznos.Text
                                                                        detail("tvrtka") = f.lbl_tvrtka.Text
                                                                        detail("stol") = f.lbl_stol.Text
                                                                        detail("placanje") = f.lbl_placanje.Text
                                                                        f.UltraButton_Cancel.PerformClick()
                                                                    End Sub))
        Assert.Empty(P.Messages)
        Assert.Equal({"21/PP1/1", "22/PP1/1", "23/PP1/1"}, numbers)
        Assert.Equal({"Stol 1", "Stol 2", "Stol 3"}, tables)
        Assert.Equal(Money(120), total)
        Assert.Contains("@day_start=2000-01-01 00:00:00, @day_end=2100-01-01 00:00:00", Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.Equal("EXEC Pregledi_Get_RACUN_BY_ID @rz_id_pk=102", Calls("Pregledi_Get_RACUN_BY_ID", before).Single())
        Assert.Equal("22/PP1/1", detail("broj"))
        Assert.Equal(Money(62.5), detail("iznos"))
        Assert.Equal("Lorem d.o.o.", detail("tvrtka"))
        Assert.Equal("Stol 2", detail("stol"))
        Assert.Equal("Kartice", detail("placanje"))

        Dim xls = Path.Combine(P.Dir, "racuni_dan.xls")
        before = P.Log().Count
        Dim caption As String = Nothing
        P.RunJob(Sub(uc) uc.btn_preg_dnevna_lista.PerformClick(),
                 Day(New Date(2024, 3, 15)),
                 ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Main)(Sub(f)
                                                                             caption = f.lbl_rest_description.Text
                                                                             total = f.lbl_TOTAL.Text
                                                                             f.UltraButton_Tisak.PerformClick()
                                                                             f.UltraButton_Cancel.PerformClick()
                                                                         End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_excel.PerformClick()),
                 SaveAs(xls))
        Assert.Contains("@day_start=2024-03-15 00:00:00, @day_end=2024-03-15 00:00:00", Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.EndsWith("15.03.2024", caption)
        Assert.Equal(Money(120), total)
        Assert.True(File.Exists(xls), String.Join(" | ", P.Messages))
        Assert.Contains(P.Messages, Function(m) m.Contains(xls))
        Using zip = ZipFile.OpenRead(xls)
            Dim strings = New StreamReader(zip.GetEntry("xl/sharedStrings.xml").Open()).ReadToEnd()
            For Each n In {"21/PP1/1", "22/PP1/1", "23/PP1/1", "Lorem d.o.o."}
                Assert.Contains(n, strings)
            Next
        End Using
    End Sub

    ''' <summary>A list of the bill list form for a period: its header text, total and bill numbers.</summary>
    Private Function ListOf(ByVal shown As Dictionary(Of String, String), Optional ByVal print As Boolean = False) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Main)(Sub(f)
                                                                           shown("header") = f.lbl_rest_description.Text
                                                                           shown("total") = f.lbl_TOTAL.Text
                                                                           shown("numbers") = String.Join(",", Column(ZalnoNorProgram.Grid(f), "rz_broj_full"))
                                                                           If print Then f.UltraButton_Tisak.PerformClick()
                                                                           f.UltraButton_Cancel.PerformClick()
                                                                       End Sub)
    End Function

    ' Pregledi for a period, each through its filter of Pregledi_Get_RACUNI_ZAGLAVLJE (the stand-in
    ' answers every filter alike, so the list and total come from the answer and the filter from the
    ' log): bills for companies, for credit cards (Tisak > A4: the list and total rendered by the
    ' ReportViewer stand-in), by a payment type picked from its list, for one company picked from its
    ' list (Tisak > PDF saved), cancelled bills.
    <Fact>
    Public Sub Period_bill_lists_by_filter_with_A4_and_PDF()
        Dim d1 = New Date(2024, 3, 15), d2 = New Date(2024, 3, 16)
        Dim span = "@day_start=2024-03-15 00:00:00, @day_end=2024-03-16 23:59:59"
        Dim all = "21/PP1/1,22/PP1/1,23/PP1/1"

        Dim before = P.Log().Count
        Dim shown As New Dictionary(Of String, String)
        P.RunJob(Sub(uc) uc.btn_preg_racuni_za_tvrtke.PerformClick(), Period(d1, d2), ListOf(shown))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE " & span & ", @use_sve_tvrtke=1", Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.EndsWith("( 15.03.2024 - 16.03.2024 )", shown("header"))
        Assert.Equal(Money(120), shown("total"))
        Assert.Equal(all, shown("numbers"))

        before = P.Log().Count
        Dim a4 As String = Nothing, printed As DataView = Nothing
        P.RunJob(Sub(uc) uc.btn_preg_racuni_za_kred_kartice.PerformClick(), Period(d1, d2), ListOf(shown, True),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                 Dim rep = f.ReportViewerA4.LocalReport
                                                                 printed = CType(rep.DataSources("ds_preg_Racuni_lista_dt_preg_Racuni_lista").Value, DataView)
                                                                 a4 = Text.Encoding.UTF8.GetString(rep.Render("PDF"))
                                                                 f.UltraButton_CANCEL.PerformClick()
                                                             End Sub))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE " & span & ", @use_kartice=1", Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.Equal(Money(120), shown("total"))
        Assert.Equal(3, printed.Count)
        Assert.StartsWith("%PDF", a4)
        Assert.Contains(Money(120), a4)
        Assert.Contains("22/PP1/1", a4)

        before = P.Log().Count
        P.RunJob(Sub(uc) uc.btn_preg_racuni_za_nacin_placanja.PerformClick(), Period(d1, d2),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                                         g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells("np_name").Value) = "Kartice")
                                                                         PressKey(f, Keys.Enter)
                                                                     End Sub),
                 ListOf(shown))
        Assert.Contains(Calls("Osnovno_Get_NACINI_PLACANJA", before), Function(l) l.Contains("@np_active=1"))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE " & span & ", @pay_type_id=2", Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.Contains("Kartice  ( 15.03.2024 - 16.03.2024 )", shown("header"))
        Assert.Equal(Money(120), shown("total"))

        Dim pdf = Path.Combine(P.Dir, "racuni_tvrtka.pdf")
        before = P.Log().Count
        P.RunJob(Sub(uc) uc.btn_preg_racuni_za_pojed_tvrtke.PerformClick(), Period(d1, d2),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                                          Dim g = ZalnoNorProgram.Grid(f)
                                                                          g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells("tv_ime").Value) = "Lorem d.o.o.")
                                                                          PressKey(f, Keys.Enter)
                                                                      End Sub),
                 ListOf(shown, True),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pdf.PerformClick()),
                 SaveAs(pdf))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE " & span & ", @tvrtka_id=3", Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.Contains("Lorem d.o.o.  ( 15.03.2024 - 16.03.2024 )", shown("header"))
        Assert.True(File.Exists(pdf), String.Join(" | ", P.Messages))
        Dim content = Text.Encoding.UTF8.GetString(File.ReadAllBytes(pdf))
        Assert.StartsWith("%PDF", content)
        Assert.Contains(Money(120), content)
        Assert.Contains("23/PP1/1", content)

        before = P.Log().Count
        P.RunJob(Sub(uc) uc.btn_preg_stornirani_racuni.PerformClick(), Period(d1, d2), ListOf(shown))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE " & span & ", @use_storno=1", Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.Equal(all, shown("numbers"))
    End Sub

End Class
