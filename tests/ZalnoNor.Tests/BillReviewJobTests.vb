Imports System.IO.Compression
Imports System.Reflection
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Bill reviews of the admin control (Pregledi: the btn_preg_* buttons, the tool_racuni_detail_* and
''' tool_racuni_fis_* tools) and the book of norms (a licence feature), behind the licence (nothing here
''' makes or passes a key), against the SQL Server stand-in with data/ and data_reviews/.
''' </summary>
Public Class BillReviewJobTests
    Implements IClassFixture(Of BillReviewJobTests.Program)

    ''' <summary>
    ''' Each test class has its own fixture program, built once by xUnit and shared by all tests of
    ''' the class. The log and messages therefore build up across tests, so each test counts the log
    ''' before a job and reads only what that job added.
    ''' </summary>
    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            ' Starts the program over the "data_reviews" data folder. The procedure answers read
            ' by these tests (bills 21/PP1/1 to 23/PP1/1, the company "Lorem d.o.o.", payment
            ' types and norms) come from it.
            MyBase.New("data_reviews")
        End Sub

        ' The norm book needs the licence's warehouse feature: set in memory, as a registered copy has it.
        Protected Overrides Sub Licensed()
            ' Only this one licence flag is raised. The licence itself stays unregistered, so the
            ' norm-book test proves that the flag alone opens Knjiga normativa.
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = True
        End Sub
    End Class

    ''' <summary>
    ''' The shared fixture. Its Log, Calls, Messages and Dir hold everything the asserts check after
    ''' each job.
    ''' </summary>
    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    ''' <summary>A key pressed on a control, as the keyboard gives it (the KeyDown handlers).</summary>
    Private Shared Sub PressKey(ByVal c As Control, ByVal key As Keys)
        ' OnKeyDown is protected, so it is called through reflection. This raises the control's
        ' KeyDown handlers exactly as a real key press would. The list forms pick their active row
        ' on Enter only through KeyDown, and a button click cannot do that.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New KeyEventArgs(key)})
    End Sub

    Private Shared Function Column(ByVal g As UltraGrid, ByVal key As String) As String()
        ' Reads one column's values from every top-level row, in grid order. The asserts then
        ' compare the bills or articles in the order the form shows them.
        Return g.Rows.Cast(Of UltraGridRow)().Select(Function(r) CStr(r.Cells(key).Value)).ToArray()
    End Function

    ''' <summary>A job as the fixture runs it (it waits for the admin control's last job to end).</summary>
    Private Sub Run(ByVal start As Action(Of UserControl_ADMINISTRATOR), ByVal ParamArray steps As Func(Of Form, Type)())
        P.RunJob(start, steps)
    End Sub

    ' Pregledi > Dnevna lista: the day's bills (both days' bounds the chosen day) with their tables
    ' (st_description; frm_Manag_RACUN_List reads st_name of the same answer) and total, then Tisak >
    ' Excel saved as a real workbook holding the bills. (The list of all bills and a bill's details
    ' from this list: ReportGroupJobTests.)
    <Fact>
    Public Sub Days_bill_list_to_Excel()
        ' The workbook is saved inside the fixture's folder, so the file the program writes can be
        ' opened after the job ends.
        Dim xls = Path.Combine(P.Dir, "racuni_dan.xls")
        ' Only Pregledi_Get_RACUNI_ZAGLAVLJE calls made after this point count. The Single() check
        ' below would fail if an earlier test's call were included.
        Dim before = P.Log().Count
        Dim caption As String = Nothing, total As String = Nothing, tables As String() = Nothing
        ' The steps run in the order the program opens its forms: the day picker, the list, the
        ' print choice, then the Save As dialog that the Excel export opens.
        Run(Sub(uc) uc.btn_preg_dnevna_lista.PerformClick(),
                 ZalnoNorProgram.Day(New Date(2024, 3, 15)),
                 ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Main)(Sub(f)
                                                                             caption = f.lbl_rest_description.Text
                                                                             ' The grid shows st_description of each bill's
                                                                             ' table, while another list form reads st_name from
                                                                             ' the same answer. The expected "Stol 1".."Stol 3"
                                                                             ' pins this column.
                                                                             tables = Column(ZalnoNorProgram.Grid(f), "st_description")
                                                                             total = f.lbl_TOTAL.Text
                                                                             ' Tisak opens frm_Pub_PRINT_SELECT as the next step.
                                                                             ' Cancel then closes the list once printing has
                                                                             ' returned.
                                                                             f.UltraButton_Tisak.PerformClick()
                                                                             f.UltraButton_Cancel.PerformClick()
                                                                         End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_excel.PerformClick()),
                 ZalnoNorProgram.SaveAs(xls))
        ' A single day sends the same date, at midnight, as both bounds. The period pickers below
        ' instead stretch the end day to 23:59:59.
        Assert.Contains("@day_start=2024-03-15 00:00:00, @day_end=2024-03-15 00:00:00", P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.EndsWith("15.03.2024", caption)
        Assert.Equal({"Stol 1", "Stol 2", "Stol 3"}, tables)
        ' Money formats an amount as the forms display it. The three bills of the day add up to
        ' 120.
        Assert.Equal(ZalnoNorProgram.Money(120), total)
        Assert.True(File.Exists(xls), String.Join(" | ", P.Messages))
        ' Besides the file existing, the program must also report the saved path in one of its
        ' messages.
        Assert.Contains(P.Messages, Function(m) m.Contains(xls))
        ' An .xlsx-style workbook is a zip package, and its text cells sit in
        ' xl/sharedStrings.xml. Finding the bill numbers and company name there shows the export
        ' holds the listed bills, not an empty sheet.
        Using zip = ZipFile.OpenRead(xls)
            Dim strings = New StreamReader(zip.GetEntry("xl/sharedStrings.xml").Open()).ReadToEnd()
            For Each n In {"21/PP1/1", "22/PP1/1", "23/PP1/1", "Lorem d.o.o."}
                Assert.Contains(n, strings)
            Next
        End Using
    End Sub

    ''' <summary>A list of the bill list form for a period: its header text, total and bill numbers.</summary>
    Private Function ListOf(ByVal shown As Dictionary(Of String, String), Optional ByVal print As Boolean = False) As Func(Of Form, Type)
        ' Writes into the caller's dictionary, overwriting the same keys on every run. Each block
        ' of asserts therefore reads the values of the job just run.
        Return ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Main)(Sub(f)
                                                                           shown("header") = f.lbl_rest_description.Text
                                                                           shown("total") = f.lbl_TOTAL.Text
                                                                           shown("numbers") = String.Join(",", Column(ZalnoNorProgram.Grid(f), "rz_broj_full"))
                                                                           ' With print set, the caller must add the
                                                                           ' print-selection steps that follow. Otherwise the
                                                                           ' job would wait on a form no step handles.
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
        ' The period picker sends 15.03 at midnight to 16.03 at 23:59:59, and the same bounds
        ' appear in every filter below. Only the trailing flag or id differs from one run to the
        ' next.
        Dim span = "@day_start=2024-03-15 00:00:00, @day_end=2024-03-16 23:59:59"
        Dim all = "21/PP1/1,22/PP1/1,23/PP1/1"

        Dim before = P.Log().Count
        Dim shown As New Dictionary(Of String, String)
        ' Bills for companies add @use_sve_tvrtke=1. The list, total and numbers match the other
        ' runs because the answer does not depend on the filter.
        Run(Sub(uc) uc.btn_preg_racuni_za_tvrtke.PerformClick(), ZalnoNorProgram.Period(d1, d2), ListOf(shown))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE " & span & ", @use_sve_tvrtke=1", P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.EndsWith("( 15.03.2024 - 16.03.2024 )", shown("header"))
        Assert.Equal(ZalnoNorProgram.Money(120), shown("total"))
        Assert.Equal(all, shown("numbers"))

        before = P.Log().Count
        Dim a4 As String = Nothing, printed As DataView = Nothing
        ' The credit-card list is printed to A4: ListOf presses Tisak, the print choice picks A4,
        ' and the A4 form renders the report.
        Run(Sub(uc) uc.btn_preg_racuni_za_kred_kartice.PerformClick(), ZalnoNorProgram.Period(d1, d2), ListOf(shown, True),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                 Dim rep = f.ReportViewerA4.LocalReport
                                                                 ' The report's data source is read back as a
                                                                 ' DataView. Its three rows are the three listed
                                                                 ' bills.
                                                                 printed = CType(rep.DataSources("ds_preg_Racuni_lista_dt_preg_Racuni_lista").Value, DataView)
                                                                 ' The rendered PDF bytes are searched as text. The
                                                                 ' asserts only need the total and a bill number to
                                                                 ' appear as readable strings in them.
                                                                 a4 = Text.Encoding.UTF8.GetString(rep.Render("PDF"))
                                                                 f.UltraButton_CANCEL.PerformClick()
                                                             End Sub))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE " & span & ", @use_kartice=1", P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.Equal(ZalnoNorProgram.Money(120), shown("total"))
        Assert.Equal(3, printed.Count)
        Assert.StartsWith("%PDF", a4)
        Assert.Contains(ZalnoNorProgram.Money(120), a4)
        Assert.Contains("22/PP1/1", a4)

        before = P.Log().Count
        Run(Sub(uc) uc.btn_preg_racuni_za_nacin_placanja.PerformClick(), ZalnoNorProgram.Period(d1, d2),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                                         ' Picks the payment type by its shown name. First
                                                                         ' throws if the list has no "Kartice" row, which
                                                                         ' fails the job instead of picking another type.
                                                                         g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells("np_name").Value) = "Kartice")
                                                                         ' Enter on the form, not the grid, confirms the
                                                                         ' selection through the form's KeyDown handler.
                                                                         PressKey(f, Keys.Enter)
                                                                     End Sub),
                 ListOf(shown))
        ' The payment-type list is loaded with active types only.
        Assert.Contains(P.Calls("Osnovno_Get_NACINI_PLACANJA", before), Function(l) l.Contains("@np_active=1"))
        ' Picking "Kartice" sends its id 2 as @pay_type_id. In the special query below, "Gotovina"
        ' sends 1.
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE " & span & ", @pay_type_id=2", P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        ' The header puts the picked payment type before the period.
        Assert.Contains("Kartice  ( 15.03.2024 - 16.03.2024 )", shown("header"))
        Assert.Equal(ZalnoNorProgram.Money(120), shown("total"))

        Dim pdf = Path.Combine(P.Dir, "racuni_tvrtka.pdf")
        before = P.Log().Count
        ' The one-company list goes through the medium selection form, then prints to PDF through
        ' a second Save As step.
        Run(Sub(uc) uc.btn_preg_racuni_za_pojed_tvrtke.PerformClick(), ZalnoNorProgram.Period(d1, d2),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                                          Dim g = ZalnoNorProgram.Grid(f)
                                                                          g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells("tv_ime").Value) = "Lorem d.o.o.")
                                                                          PressKey(f, Keys.Enter)
                                                                      End Sub),
                 ListOf(shown, True),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pdf.PerformClick()),
                 ZalnoNorProgram.SaveAs(pdf))
        ' The company picked by name is sent as @tvrtka_id=3.
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE " & span & ", @tvrtka_id=3", P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.Contains("Lorem d.o.o.  ( 15.03.2024 - 16.03.2024 )", shown("header"))
        Assert.True(File.Exists(pdf), String.Join(" | ", P.Messages))
        ' The saved file is read as text for the same reason as the A4 render: the PDF header,
        ' total and a bill number must appear as readable strings.
        Dim content = Text.Encoding.UTF8.GetString(File.ReadAllBytes(pdf))
        Assert.StartsWith("%PDF", content)
        Assert.Contains(ZalnoNorProgram.Money(120), content)
        Assert.Contains("23/PP1/1", content)

        before = P.Log().Count
        ' Cancelled bills add @use_storno=1. The numbers still equal all three bills, because the
        ' answer is the same for every filter.
        Run(Sub(uc) uc.btn_preg_stornirani_racuni.PerformClick(), ZalnoNorProgram.Period(d1, d2), ListOf(shown))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE " & span & ", @use_storno=1", P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
        Assert.Equal(all, shown("numbers"))
    End Sub

    ' Pregledi > Posebna lista: the query form with its dates and a payment type picked from its list;
    ' Pregledi_Get_RACUNI_ZAGLAVLJE_DISTINCT gets the dates (the end day to 23:59:59), the payment type
    ' and NULL for every filter left empty; the list shows the query and the answer's bills and total; a
    ' bill picked there has its details opened (Pregledi_Get_RACUN_BY_ID with its id).
    <Fact>
    Public Sub Special_query_sends_the_chosen_filters_and_lists_the_answer()
        Dim before = P.Log().Count
        Dim shown As New Dictionary(Of String, String)
        ' In this flow the query form comes first. Its payment button opens the small list, and
        ' the special list opens after OK.
        Run(Sub(uc) uc.btn_preg_posebna_lista.PerformClick(),
                 ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Special_Query)(Sub(f)
                                                                                      ' The start carries a time of 14:30, but the call at
                                                                                      ' 636 sends 00:00:00, so the time part is dropped.
                                                                                      ' The end date of 16.03 is sent as 23:59:59.
                                                                                      f.UltraCalCombo_Datum_START.Value = New Date(2024, 3, 15, 14, 30, 0)
                                                                                      f.UltraCalCombo_Datum_END.Value = New Date(2024, 3, 16)
                                                                                      ' The picked payment is already in txt_placanje when
                                                                                      ' it is read on the next line. The list step
                                                                                      ' therefore runs while this click waits for the
                                                                                      ' selection form.
                                                                                      f.UltraButton_Placanje_SELECT.PerformClick()
                                                                                      shown("placanje") = f.txt_placanje.Text
                                                                                      f.UltraButton_OK.PerformClick()
                                                                                  End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                                         g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CStr(r.Cells("np_name").Value) = "Gotovina")
                                                                         PressKey(f, Keys.Enter)
                                                                     End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Special)(Sub(f)
                                                                                shown("dates") = f.lbl_dateStartEnd.Text
                                                                                shown("query") = f.lbl_nacin_placanja_name.Text
                                                                                shown("total") = f.lbl_TOTAL.Text
                                                                                Dim g = ZalnoNorProgram.Grid(f)
                                                                                shown("numbers") = String.Join(",", Column(g, "rz_broj_full"))
                                                                                ' Bill id 102 is 22/PP1/1. Its details must carry
                                                                                ' that number, 62.5, Lorem d.o.o., Stol 2 and
                                                                                ' Kartice.
                                                                                g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CInt(r.Cells("rz_id_pk").Value) = 102)
                                                                                f.UltraButton_PregledSadrzaja.PerformClick()
                                                                                f.UltraButton_Cancel.PerformClick()
                                                                            End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_Item)(Sub(f)
                                                                        shown("bill") = String.Join("|", f.lbl_broj.Text, f.lbl_iznos.Text, f.lbl_tvrtka.Text, f.lbl_stol.Text, f.lbl_placanje.Text)
                                                                        f.UltraButton_Cancel.PerformClick()
                                                                    End Sub))
        Assert.Empty(P.Messages)
        Assert.Equal("Gotovina", shown("placanje"))
        ' Every filter left empty goes out as NULL, in a fixed order after the two dates. Only
        ' @pay_type_id carries a value.
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE_DISTINCT @day_start=2024-03-15 00:00:00, @day_end=2024-03-16 23:59:59, @KonobarID=NULL, @pay_type_id=1, @tvrtka_id=NULL, @NaruciteljID=NULL, @StolID=NULL, @KasaID=NULL, @ArtikalID=NULL",
                     P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE_DISTINCT", before).Single())
        Assert.Equal("15.03.2024 - 16.03.2024", shown("dates"))
        Assert.Equal("Gotovina", shown("query"))
        ' This answer lists bills 21 and 22 only. With 22 at 62.5, the total of 102.5 leaves 40
        ' for bill 21.
        Assert.Equal(ZalnoNorProgram.Money(102.5), shown("total"))
        Assert.Equal("21/PP1/1,22/PP1/1", shown("numbers"))
        Assert.Equal("EXEC Pregledi_Get_RACUN_BY_ID @rz_id_pk=102", P.Calls("Pregledi_Get_RACUN_BY_ID", before).Single())
        Assert.Equal(String.Join("|", "22/PP1/1", ZalnoNorProgram.Money(62.5), "Lorem d.o.o.", "Stol 2", "Kartice"), shown("bill"))
    End Sub

    ''' <summary>The detailed bill list: its header text, bills, totals from the tax recap.</summary>
    Private Function DetailOf(ByVal shown As Dictionary(Of String, String), Optional ByVal print As Boolean = False) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Detaljno)(Sub(f)
                                                                               ' Each bill row of the detailed grid has a child
                                                                               ' band of its items. The counts per bill are joined
                                                                               ' in grid order.
                                                                               Dim g = ZalnoNorProgram.Grid(f)
                                                                               shown("header") = f.lbl_rest_description.Text
                                                                               shown("numbers") = String.Join(",", Column(g, "rz_broj_full"))
                                                                               shown("items") = String.Join(",", g.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.ChildBands(0).Rows.Count))
                                                                               ' Base, VAT and total are read from the tax recap
                                                                               ' labels.
                                                                               shown("totals") = String.Join("|", f.lbl_OSNOVICA.Text, f.lbl_PDV.Text, f.lbl_TOTAL.Text)
                                                                               If print Then f.UltraButton_Tisak.PerformClick()
                                                                               f.UltraButton_Cancel.PerformClick()
                                                                           End Sub)
    End Function

    ' Pregledi > Detaljna lista by bill numbers (a start above the end refused with its message, then
    ' 21 to 22), by day, by period and by time: Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO gets each one's
    ' bounds; the list shows the answer's bills with their items and the totals of its tax recap
    ' (base = total - VAT - PNP); by numbers, Tisak (without items) > POS printer (FILE).
    <Fact>
    Public Sub Detailed_bill_lists_by_numbers_day_period_and_time()
        ' The recap of bills 21 and 22: total 102.5 with VAT 20.5 and no PNP gives a base of 102.5
        ' - 20.5 - 0 = 82. Every detailed run below expects these same three values.
        Dim totals = String.Join("|", ZalnoNorProgram.Money(82), ZalnoNorProgram.Money(20.5), ZalnoNorProgram.Money(102.5))
        Dim before = P.Log().Count
        Dim shown As New Dictionary(Of String, String)
        Dim pos = Path.Combine(P.Dir, "log", "bcprint.txt")
        ' The POS printer writes to log/bcprint.txt. The old file is removed so the reads below
        ' see only this job's print.
        If File.Exists(pos) Then File.Delete(pos)
        Run(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_racuni_detail_brojevi"),
                 ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD_BROJEVI_RACUNA)(Sub(f)
                                                                                     ' A start of 23 above an end of 21 is refused with
                                                                                     ' the form's message and the form stays open. The
                                                                                     ' second pair, 21 to 22, is then accepted. The first
                                                                                     ' OK sends no query, as the single call at 687
                                                                                     ' shows.
                                                                                     f.txt_pocetni_racun.Text = "23"
                                                                                     f.txt_zavrsni_racun.Text = "21"
                                                                                     f.UltraButton_OK.PerformClick()
                                                                                     f.txt_pocetni_racun.Text = "21"
                                                                                     f.txt_zavrsni_racun.Text = "22"
                                                                                     f.UltraButton_OK.PerformClick()
                                                                                 End Sub),
                 DetailOf(shown, True),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                                         ' Print option 1 is picked in the list shown after
                                                                         ' Tisak, before the printer choice.
                                                                         g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CInt(r.Cells("PrintOptionID").Value) = 1)
                                                                         PressKey(f, Keys.Enter)
                                                                     End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pos.PerformClick()))
        ' The refused range gives exactly one message, and the export and print add none.
        Assert.Equal({mod_LANGUAGE.str_frmSelect_Brojeviracuna_Msg_ERROR_ZAVRSNI_VECI_OD_POCETNOG}, P.Messages.ToArray())
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO @broj_start=21, @broj_end=22", P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO", before).Single())
        Assert.EndsWith("21 - 22", shown("header"))
        Assert.Equal("21/PP1/1,22/PP1/1", shown("numbers"))
        ' Bill 21 has two items and bill 22 has one.
        Assert.Equal("2,1", shown("items"))
        Assert.Equal(totals, shown("totals"))
        Assert.True(File.Exists(pos))
        Dim printed = File.ReadAllText(pos)
        Assert.Contains(ZalnoNorProgram.Money(102.5), printed)
        Assert.Contains(ZalnoNorProgram.Money(20.5), printed)
        Assert.Contains("22/PP1/1", printed)

        before = P.Log().Count
        ' By day, both bounds are the chosen date at midnight, as with the day bill list.
        Run(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_racuni_detail_dnevno"), ZalnoNorProgram.Day(New Date(2024, 3, 15)), DetailOf(shown))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO @day_start=2024-03-15 00:00:00, @day_end=2024-03-15 00:00:00", P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO", before).Single())
        Assert.EndsWith(" 15.03.2024", shown("header"))
        Assert.Equal(totals, shown("totals"))

        before = P.Log().Count
        Run(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_racuni_detail_period"), ZalnoNorProgram.Period(New Date(2024, 3, 15), New Date(2024, 3, 16)), DetailOf(shown))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO @day_start=2024-03-15 00:00:00, @day_end=2024-03-16 23:59:59", P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO", before).Single())
        Assert.EndsWith("15.03.2024 - 16.03.2024", shown("header"))
        Assert.Equal(totals, shown("totals"))

        before = P.Log().Count
        ' By time, hour and minute fields are combined with the dates. The end minute is widened
        ' to its last second, so 12:45 is sent as 12:45:59.
        Run(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_racuni_detail_vrijeme"),
                 ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD_WITH_TIME)(Sub(f)
                                                                                f.UltraCalCombo_DatumStart.Value = New Date(2024, 3, 15)
                                                                                f.UltraCalCombo_DatumEnd.Value = New Date(2024, 3, 15)
                                                                                f.txt_hour_start.Text = "10"
                                                                                f.txt_minute_start.Text = "00"
                                                                                f.txt_hour_End.Text = "12"
                                                                                f.txt_minute_End.Text = "45"
                                                                                f.UltraButton_OK.PerformClick()
                                                                            End Sub),
                 DetailOf(shown))
        Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO @vrijeme_start=2024-03-15 10:00:00, @vrijeme_end=2024-03-15 12:45:59", P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE_DETALJNO", before).Single())
        Assert.EndsWith("15.03.2024 10:00 - 15.03.2024 12:45", shown("header"))
        Assert.Equal("21/PP1/1,22/PP1/1", shown("numbers"))
        Assert.Equal(totals, shown("totals"))
    End Sub

    ' Pregledi > Fiskalizacija: unsigned bills, bills delivered late and paragon bills of a period, each
    ' through its flag of Pregledi_Get_RACUNI_ZAGLAVLJE; the list and total from the answer. A bill
    ' searched by its number is found and its details opened (Pregledi_Get_RACUN_BY_ID with its id); a
    ' number not in the list gets its message.
    <Fact>
    Public Sub Fiscalization_lists_unsigned_late_and_paragon_bills_with_a_search()
        ' Each entry is split on "|" into the tool key, the flag expected on the call, and the
        ' bill number to search for. Empty means no search is made; 99 is a number not in the
        ' list.
        For Each t In {"tool_racuni_fis_nepotpisani|@use_nepotpisani=1|22/PP1/1", "tool_racuni_fis_naknadno_dostavljeni|@use_naknadno_potpisani=1|", "tool_racuni_fis_paragon|@use_paragon=1|99"}
            Dim tool = t.Split("|"c)
            Dim search = tool(2)
            Dim before = P.Log().Count
            Dim numbers As String = Nothing, total As String = Nothing, header As String = Nothing, bill As String = Nothing
            ' The steps are built per tool because the search input and the bill details form open
            ' only in some cases.
            Dim steps As New List(Of Func(Of Form, Type)) From {
                ZalnoNorProgram.Period(New Date(2024, 3, 1), New Date(2024, 3, 31)),
                ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_List_Fiskalizacija)(Sub(f)
                                                                                     numbers = String.Join(",", Column(ZalnoNorProgram.Grid(f), "rz_broj_full"))
                                                                                     total = f.lbl_TOTAL.Text
                                                                                     header = f.lbl_rest_description.Text
                                                                                     ' The search button opens the touch text input added
                                                                                     ' below. Without a search text the form is only read
                                                                                     ' and closed.
                                                                                     If search <> "" Then f.UltraButton_Search.PerformClick()
                                                                                     f.UltraButton_Cancel.PerformClick()
                                                                                 End Sub)}
            If search <> "" Then
                steps.Add(ZalnoNorProgram.OnForm(Of frm_Input_TEXT_Touch)(Sub(f)
                                                                              f.text_keyboard.Text = search
                                                                              f.btn_OK.PerformClick()
                                                                          End Sub))
            End If
            ' Only a number found in the list opens the bill's details.
            If search = "22/PP1/1" Then
                steps.Add(ZalnoNorProgram.OnForm(Of frm_Pregledi_RACUN_Item)(Sub(f)
                                                                                 bill = f.lbl_broj.Text & "|" & f.lbl_iznos.Text
                                                                                 f.UltraButton_Cancel.PerformClick()
                                                                             End Sub))
            End If
            Run(Sub(uc) uc.UltraToolbarsManager.PerformToolClick(tool(0)), steps.ToArray())
            ' Every fiscal list sends March's first midnight to its last second, followed by its
            ' own flag.
            Assert.Equal("EXEC Pregledi_Get_RACUNI_ZAGLAVLJE @day_start=2024-03-01 00:00:00, @day_end=2024-03-31 23:59:59, " & tool(1), P.Calls("Pregledi_Get_RACUNI_ZAGLAVLJE", before).Single())
            Assert.Equal("21/PP1/1,22/PP1/1,23/PP1/1", numbers)
            Assert.Equal(ZalnoNorProgram.Money(120), total)
            Assert.Contains("01.03.2024 - 31.03.2024", header)
            If search = "22/PP1/1" Then
                Assert.Equal("EXEC Pregledi_Get_RACUN_BY_ID @rz_id_pk=102", P.Calls("Pregledi_Get_RACUN_BY_ID", before).Single())
                Assert.Equal("22/PP1/1|" & ZalnoNorProgram.Money(62.5), bill)
                Assert.Empty(P.Messages)
            ElseIf search = "99" Then
                ' A number not in the list loads no bill and shows only the form's "no bill"
                ' message.
                Assert.Empty(P.Calls("Pregledi_Get_RACUN_BY_ID", before))
                Assert.Equal({mod_LANGUAGE.str_frmSearchBill_Msg_NO_BILL_PRESENT}, P.Messages.ToArray())
            End If
        Next
    End Sub

    ' Izvješća > Knjiga normativa, behind the licence's warehouse feature (the flag set in memory, the
    ' licence unregistered; AdminJobTests keeps the locked case): the filter picked (active articles)
    ' is sent, the form shows the answer's articles with their norms, and Tisak > A4 (no POS printer
    ' offered) prints one row per raw material of a norm and one for the article without a norm.
    <Fact>
    Public Sub Book_of_norms_behind_the_licence_feature_to_A4()
        ' The licence is checked unregistered, so the norm book opens only on the warehouse flag
        ' set by the fixture.
        Assert.False(mod_LICENCE.mod_lic_Is_licence_OK(mod_CONFIGURATION.varConfig_LICENCE_MAIN))
        Dim before = P.Log().Count
        Dim shown As New Dictionary(Of String, String)
        Dim printed As DataView = Nothing
        Run(Sub(uc) uc.btn_izvj_knjiga_normativa.PerformClick(),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                                         ' Filter index 1 is the active-articles filter. It
                                                                         ' is sent as @use_aktivni_artikli=1 and named in the
                                                                         ' form's filter label.
                                                                         g.ActiveRow = g.Rows.Cast(Of UltraGridRow)().First(Function(r) CInt(r.Cells("FilterIndex").Value) = 1)
                                                                         PressKey(f, Keys.Enter)
                                                                     End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Izvj_Rest_KNJIGA_NORMATIVA)(Sub(f)
                                                                               Dim g = ZalnoNorProgram.Grid(f)
                                                                               shown("count") = f.lbl_nr.Text
                                                                               shown("filter") = f.lbl_filter.Text
                                                                               shown("articles") = String.Join(",", Column(g, "ar_naziv"))
                                                                               ' Norm counts per article, in grid order: "Kava s
                                                                               ' mlijekom" has two raw materials, "Sok od naranče"
                                                                               ' none.
                                                                               shown("norms") = String.Join(",", g.Rows.Cast(Of UltraGridRow)().Select(Function(r) r.ChildBands(0).Rows.Count))
                                                                               f.UltraButton_Tisak.PerformClick()
                                                                               f.UltraButton_Cancel.PerformClick()
                                                                           End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f)
                                                                     ' The print choice is read before A4 is picked. The
                                                                     ' norm book offers no POS printer, so the button is
                                                                     ' disabled.
                                                                     shown("pos") = f.btn_print_pos.Enabled.ToString()
                                                                     f.btn_print_a4.PerformClick()
                                                                 End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                                 printed = CType(f.ReportViewerA4.LocalReport.DataSources("ds_izvj_pos_KnjigaNormativa_dt_izvj_pos_KnjigaNormativa").Value, DataView)
                                                                 f.UltraButton_CANCEL.PerformClick()
                                                             End Sub))
        Assert.Empty(P.Messages)
        Assert.Equal("EXEC Izvjesca_Get_KNJIGA_NORMATIVA @use_aktivni_artikli=1", P.Calls("Izvjesca_Get_KNJIGA_NORMATIVA", before).Single())
        Assert.EndsWith(" 2", shown("count"))
        Assert.EndsWith(": " & mod_LANGUAGE.str_frmARTIKLIlist_FilterOption_AKTIVNI, shown("filter"))
        Assert.Equal("Kava s mlijekom,Sok od naranče", shown("articles"))
        Assert.Equal("2,0", shown("norms"))
        Assert.Equal("False", shown("pos"))
        ' The A4 data has one row per raw material of each norm. An article without a norm still
        ' gives one row with an empty raw material, so the two articles give three rows.
        Assert.Equal({"Kava s mlijekom|Kava u zrnu", "Kava s mlijekom|Mlijeko", "Sok od naranče|"},
                     printed.Cast(Of DataRowView)().Select(Function(r) r("ArticleName").ToString() & "|" & r("SirovinaName").ToString()).ToArray())
    End Sub

End Class
