Imports System.IO
Imports Xunit
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The program behind its licence (the shared fixture, ZalnoNorProgram) on the stand-in with data_management:
''' the unregistered licence as a new copy has it (till, touch screen); a test needing a licence feature sets its
''' flag in memory, as a registered copy has it.
''' </summary>
Public NotInheritable Class ManagementProgram
    Inherits ZalnoNorProgram

    ''' <summary>
    ''' xUnit builds one ManagementProgram for the whole class and hands it to every test's
    ''' constructor, so this runs once per class run. Because the loop below rewrites each answer
    ''' file in place, the tokens are gone after the first run over those files.
    ''' </summary>
    Public Sub New()
        ' The base class is given the name of the management data folder. Every answer file the
        ' tests rewrite lies under Sql.DataFolder, as their own Path.Combine(P.Sql.DataFolder,
        ' ...) calls show.
        MyBase.New("data_management")
        ' The closed bills' answers carry the time of the run ({NOW}, {TODAY}).
        For Each f In Directory.GetFiles(Sql.DataFolder, "Pregledi_*.txt")
            ' {NOW} becomes the current date and time, and {TODAY} the current date at 00:00:00,
            ' both as yyyy-MM-dd HH:mm:ss. At 14:20:05, for example, {NOW} ends in 14:20:05 and
            ' {TODAY} in 00:00:00. The tip test relies on this: it finds bill 70's row by a prefix
            ' ending in today's yyyy-MM-dd and moves that date back.
            File.WriteAllText(f, File.ReadAllText(f).Replace("{NOW}", Now.ToString("yyyy-MM-dd HH:mm:ss")).Replace("{TODAY}", Today.ToString("yyyy-MM-dd HH:mm:ss")))
        Next
    End Sub

    ''' <summary>The signing certificate of the sales jobs' data (bill editing issues bills).</summary>
    Protected Overrides Sub Prepare(ByVal programFolder As String)
        ' File.Copy without the overwrite argument throws if the target file exists, so the
        ' program folder given must not hold it yet. The certificate is placed under the file name
        ' the configuration module defines. The storno, payment-type and consumption-charging
        ' tests write bills that go on to signing.
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data_sales", "certifikat.pfx"), programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Certifikat)
    End Sub
End Class

''' <summary>
''' 003's management jobs, each from its button or tool on UserControl_ADMINISTRATOR (UltraButton_Click /
''' UltraToolbarsManager_ToolClick -> StartOption_MANAGEMENT_* -> DoWork_MANAGEMENT_* -> EndOption_MANAGEMENT_*).
''' </summary>
Public Class ManagementJobFlowTests
    Implements IClassFixture(Of ManagementProgram)

    ''' <summary>
    ''' The one program shared by every test in the class. Its answer files, mod_CONFIGURATION
    ''' values and log outlive each test. So each test that rewrites an answer file or a
    ''' configuration value restores it in a Finally, and tests that look for new inserts count the
    ''' log first and Skip past the earlier entries.
    ''' </summary>
    Private ReadOnly P As ManagementProgram

    ''' <summary>
    ''' xUnit passes the class fixture to this constructor for each test. The class keeps no other
    ''' state, so one test can affect another only through what it leaves in the shared program.
    ''' </summary>
    Public Sub New(ByVal program As ManagementProgram)
        P = program
    End Sub

    ''' <summary>
    ''' Shorthand for the shared helper, so steps read OnForm(Of SomeForm)(...) unqualified. Each
    ''' step is a Func(Of Form, Type) passed to RunJob after the start action, listed in the order
    ''' the job opens its forms. A form opened by a click inside another step's action gets its own
    ''' later step. By the time that PerformClick returns, the form has been answered, as the counts
    ''' read right after Unos show.
    ''' </summary>
    Private Shared Function OnForm(Of T As Form)(action As Action(Of T)) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(action)
    End Function

    ''' <summary>
    ''' Shorthand for the shared helper that gives the UltraGrid the tests read rows from on the
    ''' control passed. It is used wherever a form's grid is not reached through a named field such
    ''' as UltraGrid_Main.
    ''' </summary>
    Private Shared Function Grid(c As Control) As UltraGrid
        Return ZalnoNorProgram.Grid(c)
    End Function

    ' Open bills: the button lists the open bills (table, waiter, time, amount, in use) with their total; a bill's
    ' items open from "Detalji". An item deleted (asked) and the table freed from its device (asked) save the
    ' bill's items and its header as the form closes, and the list is read again. Freeing a bill that is not in
    ' use says it is not needed.
    <Fact>
    Public Sub Open_bills_listed_an_item_deleted_and_the_table_freed()
        ' This answer is read when a bill's items are fetched by id. Its text is kept so that bill
        ' 41's in-use flag can be flipped between the two runs and put back afterwards, whatever
        ' the outcome.
        Dim answer = Path.Combine(P.Sql.DataFolder, "Management_Get_OTVORENI_RACUN_BY_ID.txt")
        Dim before = File.ReadAllText(answer)
        Dim rows As Integer, total As String = Nothing, table As String = Nothing, waiter As String = Nothing, status As String = Nothing
        Dim items, itemsAfter As Integer, billTotal As String = Nothing, billTotalAfter As String = Nothing
        ' P.Messages holds only the latest run's texts: in the reservation test it is empty after
        ' the period run, although the first run raised three. So the first run's texts are copied
        ' into this list before the second run starts.
        Dim messages As New List(Of String)
        Try
            ' In the first run, list row 0 is bill 41, with two items worth 23.50 of the list's
            ' 33.50. Item row 1 is deleted (asked), leaving 20.00, so the deleted item was worth
            ' 3.50. Reset_InUse (asked) frees the table. The save of items and header happens as
            ' the item form closes, before the list's Cancel.
            P.RunJob(Sub(a) a.btn_manag_otvoreni_racuni.PerformClick(),
                     OnForm(Of frm_Manag_OTVORENI_RACUN_List)(Sub(f)
                                                                  Dim g = f.UltraGrid_Main
                                                                  rows = g.Rows.Count
                                                                  total = f.lbl_total.Text
                                                                  table = CStr(g.Rows(0).Cells("st_description").Value)
                                                                  waiter = CStr(g.Rows(0).Cells("kn_name").Value)
                                                                  status = CStr(g.Rows(0).Cells("wks_is_used_string").Value)
                                                                  ' Detalji works on the active row, so row 0 is made
                                                                  ' active first. The item form it opens is answered
                                                                  ' by the second step before the Cancel below runs.
                                                                  g.ActiveRow = g.Rows(0)
                                                                  f.UltraButton_DetaljiRacuna.PerformClick()
                                                                  f.UltraButton_Cancel.PerformClick()
                                                              End Sub),
                     OnForm(Of frm_Manag_OTVORENI_RACUN_Item)(Sub(f)
                                                                  items = Grid(f).Rows.Count
                                                                  billTotal = f.lbl_ukupno.Text
                                                                  ' Row 1 is the item worth 3.50: 23.50 falls to 20.00
                                                                  ' once it is gone. It is logged as 502|41|56, which
                                                                  ' must then be missing from the saved item table.
                                                                  Grid(f).ActiveRow = Grid(f).Rows(1)
                                                                  f.UltraButton_Delete_Stavka.PerformClick()
                                                                  itemsAfter = Grid(f).Rows.Count
                                                                  billTotalAfter = f.lbl_ukupno.Text
                                                                  ' This is asked first. The bill is read with its
                                                                  ' in-use flag set, so the table is freed, which
                                                                  ' shows later as @wks_is_used=0 in the header
                                                                  ' procedure.
                                                                  f.UltraButton_Reset_InUse.PerformClick()
                                                              End Sub))
            ' The stand-in's database holds the bill freed.
            File.WriteAllText(answer, before.Replace("ROW 41|2025-03-01 12:30:00|1|", "ROW 41|2025-03-01 12:30:00|0|"))
            messages.AddRange(P.Messages)
            ' The second run opens the same bill, now read with flag 0. Reset_InUse only reports
            ' that freeing is not needed, and Cancel closes the item form. That is why the item
            ' save and the header procedure each appear exactly once in the log.
            P.RunJob(Sub(a) a.btn_manag_otvoreni_racuni.PerformClick(),
                     OnForm(Of frm_Manag_OTVORENI_RACUN_List)(Sub(f)
                                                                  f.UltraGrid_Main.ActiveRow = f.UltraGrid_Main.Rows(0)
                                                                  f.UltraButton_DetaljiRacuna.PerformClick()
                                                                  f.UltraButton_Cancel.PerformClick()
                                                              End Sub),
                     OnForm(Of frm_Manag_OTVORENI_RACUN_Item)(Sub(f)
                                                                  f.UltraButton_Reset_InUse.PerformClick()
                                                                  f.UltraButton_Cancel.PerformClick()
                                                              End Sub))
            messages.AddRange(P.Messages)
        Finally
            ' Restored even when a step throws, because the shared program keeps reading this data
            ' folder for the rest of the class.
            File.WriteAllText(answer, before)
        End Try
        ' The order is fixed: the delete question and the reset question from the first run, then
        ' the not-needed notice from the second.
        Assert.Equal({mod_LANGUAGE.frmMan_OpenTablesDetail_msgBox_DELETE_STAVKA, mod_LANGUAGE.frmMan_OpenTablesDetail_msgBox_RESET_IN_USE_ASK, mod_LANGUAGE.frmMan_OpenTablesDetail_msgBox_RESET_IN_USE_NOT_NECESSARY}, messages)
        Assert.Equal(2, rows)
        ' The label is built with the same format string under the current culture, so comparing
        ' against 33.5.ToString(...) holds whatever the decimal separator is. For example, it
        ' gives 33,50 under a comma culture and 33.50 under a point culture.
        Assert.Equal(33.5.ToString("####,##0.00"), total)
        Assert.Equal("Stol 5", table)
        Assert.Equal("Ana", waiter)
        Assert.Equal(mod_LANGUAGE.str_TABLE_IS_USED, status)
        Assert.Equal(2, items)
        Assert.Equal(23.5.ToString("####,##0.00"), billTotal)
        Assert.Equal(1, itemsAfter)
        Assert.Equal(20.0.ToString("####,##0.00"), billTotalAfter)
        Dim log = P.Log()
        ' Opening the details reads bill 41, the id behind list row 0.
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Management_Get_OTVORENI_RACUN_BY_ID") AndAlso l.Contains("@wks_id_pk=41"))
        ' Single: the items are saved once, as the item form closes in the first run. The item
        ' table keeps item 501 (article 55) and drops 502, the deleted article 56.
        Dim update = log.Single(Function(l) l.StartsWith("EXEC Konobar_Update_OTVORENI_RACUN_ALL"))
        Assert.Contains("@wks_id_pk=41", update)
        Assert.Contains("TABLE(501|41|55|", update)
        Assert.DoesNotContain("502|41|56|", update)
        ' Exactly one header write, carrying the freed flag 0, and it comes from the first run
        ' only.
        Assert.Single(log, Function(l) l.StartsWith("EXEC Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE") AndAlso l.Contains("@wks_id_pk=41") AndAlso l.Contains("@wks_is_used=0"))
    End Sub

    ''' <summary>A key pressed on a control or form (a form's KeyPreview handlers see it first, as when typed).</summary>
    Private Shared Sub Press(ByVal f As Control, ByVal key As Keys)
        ' OnKeyDown is Protected, so it is reached by reflection on Control with Instance and
        ' NonPublic. MethodInfo.Invoke dispatches virtually, so an override on the form or text
        ' box runs and its KeyDown handlers fire. Nothing passes through the message loop, so only
        ' KeyDown is raised, not KeyPress or KeyUp.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {New KeyEventArgs(key)})
    End Sub

    ''' <summary>A step picking the article of the given code in the article picker (typed, Enter).</summary>
    Private Shared Function PickArticle(ByVal code As String) As Func(Of Form, Type)
        ' The code is typed into the picker's search box and Enter is pressed on the form, which
        ' confirms it. Each call yields one step, so two articles need two PickArticle steps,
        ' listed in the order the item form opens the picker.
        Return OnForm(Of frm_Konobar_LISTA_ARTIKLI)(Sub(f)
                                                        f.txt_Search.Text = code
                                                        Press(f, Keys.Enter)
                                                    End Sub)
    End Function

    ' Offers: the button lists the offers with their total; from the admin side an offer is not turned into a
    ' bill (the waiter's side does it), and the form says so. A new offer gets the next number, two articles
    ' from the picker, is printed on A4 and saved with its items; the list shows it and its amount.
    <Fact>
    Public Sub Offer_listed_a_new_one_with_two_items_printed_and_saved()
        Dim rows, rowsAfter As Integer, total As String = Nothing, totalAfter As String = Nothing
        Dim number As String = Nothing, items As Integer, offerTotal As String = Nothing, printed As Boolean
        ' One run covers the whole flow. In the list, Import_Racun on row 0 is refused, and Unos
        ' opens the item form, which the later steps and the forms it opens answer. The counts
        ' read after Unos already include the saved offer: 2 rows become 3, and 125.00 becomes
        ' 138.50, which is 125 plus the new offer's 13.50.
        P.RunJob(Sub(a) a.btn_manag_ponude.PerformClick(),
                 OnForm(Of frm_Manag_PONUDA_Lista)(Sub(f)
                                                       rows = Grid(f).Rows.Count
                                                       total = f.lbl_TOTAL.Text
                                                       Grid(f).ActiveRow = Grid(f).Rows(0)
                                                       ' From the admin side this only shows the
                                                       ' not-allowed message. That is the run's only
                                                       ' message box, as the assertion on P.Messages
                                                       ' requires.
                                                       f.UltraButton_Import_Racun.PerformClick()
                                                       f.UltraButton_Unos.PerformClick()
                                                       rowsAfter = Grid(f).Rows.Count
                                                       totalAfter = f.lbl_TOTAL.Text
                                                       f.UltraButton_Cancel.PerformClick()
                                                   End Sub),
                 OnForm(Of frm_Manag_PONUDA_Item)(Sub(f)
                                                      ' Read before any item is added: the new offer is
                                                      ' numbered 3, the list having held 2.
                                                      number = f.lbl_Broj_ponude.Text
                                                      ' Each Unos opens the article picker, answered in
                                                      ' turn by PickArticle 101 and then 102. The two
                                                      ' items come to 13.50: the article 55 line at 10 and
                                                      ' the article 56 line at 3.50.
                                                      f.UltraButton_Unos.PerformClick()
                                                      f.UltraButton_Unos.PerformClick()
                                                      items = Grid(f).Rows.Count
                                                      offerTotal = f.lbl_Count_TOTAL.Text
                                                      ' Tisak opens the print choice and A4 is picked. The
                                                      ' A4 step checks that the report was given data and
                                                      ' then cancels it. Only then does SaveAndExit write
                                                      ' the offer.
                                                      f.UltraButton_Tisak.PerformClick()
                                                      f.UltraButton_SaveAndExit.PerformClick()
                                                  End Sub),
                 PickArticle("101"),
                 PickArticle("102"),
                 OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                 OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                 ' This is true only when the report holds at least
                                                 ' one data source, that is, when it was given data
                                                 ' to print.
                                                 printed = f.ReportViewerA4.LocalReport.DataSources.Count > 0
                                                 f.UltraButton_CANCEL.PerformClick()
                                             End Sub))
        Assert.Equal({mod_LANGUAGE.frm_Ponuda_List_MsgBox_ImportToRacunNotAlowed}, P.Messages)
        Assert.Equal(2, rows)
        Assert.Equal(125.0.ToString("####,##0.00"), total)
        Assert.Equal("3", number)
        Assert.Equal(2, items)
        Assert.Equal(13.5.ToString("####,##0.00"), offerTotal)
        Assert.True(printed, "A4 report with its data")
        Assert.Equal(3, rowsAfter)
        Assert.Equal(138.5.ToString("####,##0.00"), totalAfter)
        ' Single: the header and the items go in one procedure call, with the offer number 3 read
        ' earlier.
        Dim insert = P.Log().Single(Function(l) l.StartsWith("EXEC Management_Insert_PONUDA_ALL"))
        Assert.Contains("@pnz_broj=3", insert)
        ' Each item row shows its amount (10 and 3.5) next to 2 and 0.7, one fifth of each amount.
        ' The rows carry articles 55 and 56 in the order they were picked.
        Assert.Contains("TABLE(-1|-1|55|10|10|1|10|10|2|0|1|NULL|0; -1|-1|56|3.5|3.5|1|3.5|3.5|0.7|0|1|NULL|0)", insert)
    End Sub

    ' Purchase orders: the button lists the orders; a new one gets the next number, deleting an item from the
    ' empty order says there is none, it is printed to the POS printer (FILE: the program's print file) and saved;
    ' the list shows it.
    <Fact>
    Public Sub Purchase_order_listed_a_new_one_printed_and_saved()
        ' The POS output is read back from this file. It is deleted first, so the text read after
        ' the run is this run's print alone.
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        Dim rows, rowsAfter As Integer, number As String = Nothing, printed As String = Nothing
        ' The POS printer setting is a global. It is swapped for the default print object for this
        ' run and put back in the Finally, so later tests see the original.
        Dim printer = mod_CONFIGURATION.varConfig_PRINTER_POS
        mod_CONFIGURATION.varConfig_PRINTER_POS = mod_CONFIGURATION.Init_Config_Default_PrintInfoObj()
        If File.Exists(printFile) Then File.Delete(printFile)
        Try
            P.RunJob(Sub(a) a.btn_manag_nabavni_nalog.PerformClick(),
                     OnForm(Of frm_Manag_NABAVNI_NALOG_Lista)(Sub(f)
                                                                  rows = Grid(f).Rows.Count
                                                                  ' Unos opens the item form. When it returns, the
                                                                  ' saved order is already in the list: 2 rows become
                                                                  ' 3.
                                                                  f.UltraButton_Unos.PerformClick()
                                                                  rowsAfter = Grid(f).Rows.Count
                                                                  f.UltraButton_Cancel.PerformClick()
                                                              End Sub),
                     OnForm(Of frm_Manag_NABAVNI_NALOG_Item)(Sub(f)
                                                                 number = f.lbl_Broj_naloga.Text
                                                                 ' Deleting on an order with no items gives the
                                                                 ' no-raw-material message, the run's only message
                                                                 ' box. The print below then reports 0 items in its
                                                                 ' list.
                                                                 f.UltraButton_Brisi.PerformClick()
                                                                 ' Tisak opens the print choice, which the last step
                                                                 ' answers with the POS button. The print carries the
                                                                 ' order caption with number 3.
                                                                 f.UltraButton_Tisak.PerformClick()
                                                                 f.UltraButton_SaveAndExit.PerformClick()
                                                             End Sub),
                     OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pos.PerformClick()))
        Finally
            mod_CONFIGURATION.varConfig_PRINTER_POS = printer
        End Try
        ' Read after the Finally because the print file was written during the run. Restoring the
        ' setting does not remove it.
        printed = File.ReadAllText(printFile)
        Assert.Equal({mod_LANGUAGE.frm_NabNalog_msgBox_NoSirovina}, P.Messages)
        Assert.Equal(2, rows)
        Assert.Equal("3", number)
        Assert.Equal(3, rowsAfter)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Management_Insert_NABAVNI_NALOG_ALL") AndAlso l.Contains("@nnz_broj=3"))
        Assert.Contains(mod_LANGUAGE.str_PRINT_Caption_NABAVNI_NALOG & ": 3", printed)
        ' The count printed after the caption is 0, matching the empty order saved.
        Assert.Contains(mod_LANGUAGE.str_PRINT_BR_SIROVINA_U_LISTI & " 0", printed)
    End Sub

    ' Reservations (tables are a licence feature: set in memory as a registered copy has it): the daily plan
    ' of a chosen day shows its reservations; a table typed that does not exist is refused; table 5 typed
    ' offers a new reservation (asked), saving it without a time is refused, its header (time, guest, waiter
    ' from the picker) entered and saved; the plan then counts it and its list shows the day's reservations by
    ' time. The period list shows the period's reservations.
    <Fact>
    Public Sub Reservation_entered_for_a_table_and_shown_on_its_day()
        ' This is the answer the day's plan and its list read. It is extended during the run with
        ' the new reservation and put back in the Finally.
        Dim answer = Path.Combine(P.Sql.DataFolder, "Management_Get_RESERVATION_ZAGLAVLJE.txt")
        Dim before = File.ReadAllText(answer)
        Dim day As String = Nothing, countBefore As String = Nothing, countAfter As String = Nothing
        Dim dayGuests As String() = Nothing
        Dim listRows As Integer, listPeriod As String = Nothing
        ' The tables flag lives in memory on the licence object. It is forced on for this run and
        ' put back in the Finally, so the other tests keep the fixture's licence.
        Dim tables = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES
        mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = True
        Dim messages As New List(Of String)
        Try
            ' The steps follow the order the forms open: the day picker, the plan, the reservation
            ' item form, its header, the waiter picker the header opens, and last the day's list
            ' opened from the plan.
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_rezervacije_dnevni_prikaz"),
                     OnForm(Of frm_Pub_SELECT_DAY)(Sub(f)
                                                       ' The calendar's active day becomes the plan's day.
                                                       ' The plan then reads that day's reservations at
                                                       ' 00:00:00, which the log assertion on @rzz_date
                                                       ' checks.
                                                       f.UltraCalendarMain.CalendarInfo.ActiveDay = f.UltraCalendarMain.CalendarInfo.GetDay(New Date(2025, 3, 8), True)
                                                       f.UltraButton_OK.PerformClick()
                                                   End Sub),
                     OnForm(Of frm_Manag_REZERVACIJA_Shema)(Sub(f)
                                                                day = f.lbl_day.Text
                                                                countBefore = f.lbl_nr_of.Text
                                                                ' A table name the plan does not know is refused
                                                                ' with a message, and nothing opens. The same text
                                                                ' box then takes an existing table.
                                                                f.txt_table.Text = "Stol 9"
                                                                Press(f.txt_table, Keys.Enter)
                                                                f.txt_table.Text = "Stol 5"
                                                                ' Enter on an existing table asks about a new
                                                                ' reservation and opens the item form. The next step
                                                                ' answers that form before this action goes on to
                                                                ' read the count.
                                                                Press(f.txt_table, Keys.Enter)
                                                                ' The count now includes the new reservation: it was
                                                                ' one before and is two here.
                                                                countAfter = f.lbl_nr_of.Text
                                                                ' Opens the day's list, which the last step answers.
                                                                ' The plan is cancelled afterwards.
                                                                f.UltraButton_ReservationList_ALL.PerformClick()
                                                                f.UltraButton_Cancel.PerformClick()
                                                            End Sub),
                     OnForm(Of frm_Manag_REZERVACIJA_Item)(Sub(f)
                                                               ' Saving before the header has a time is refused for
                                                               ' the missing reservation date. This is the third
                                                               ' message of the run.
                                                               f.UltraButton_SaveAndExit.PerformClick()
                                                               ' Opens the header form. Its step fills in the time
                                                               ' and the guest and picks the waiter.
                                                               f.UltraButton_IzmjenaZaglavlja.PerformClick()
                                                               ' The stand-in's database holds the reservation once it is inserted.
                                                               File.WriteAllText(answer, before & "ROW 31|1|3|2025-03-08 00:00:00|2025-03-08 19:30:00|2025-03-01 10:00:00|0.00||Marija|0922222222|0|NE|Marko|69435151530|1|5|Stol 5|1" & vbLf)
                                                               ' The answer file was extended just before this
                                                               ' save. So whatever reads it afterwards, the plan's
                                                               ' count and the day's list, sees the inserted
                                                               ' reservation.
                                                               f.UltraButton_SaveAndExit.PerformClick()
                                                           End Sub),
                     OnForm(Of frm_Manag_REZERVACIJA_Zaglavlje)(Sub(f)
                                                                    ' Hour and minute are separate boxes. Together they
                                                                    ' give the time the insert logs as @rzz_date_time,
                                                                    ' 19:30:00 on the chosen day.
                                                                    f.txt_hour.Text = "19"
                                                                    f.txt_minute.Text = "30"
                                                                    f.txt_osoba.Text = "Marija"
                                                                    f.txt_mob.Text = "0922222222"
                                                                    ' Opens the waiter picker. Its row 0 is waiter id 1,
                                                                    ' logged as @rzz_kn_id_fk=1.
                                                                    f.btn_konobar_select.PerformClick()
                                                                    f.UltraButton_OK.PerformClick()
                                                                End Sub),
                     OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                               Grid(f).ActiveRow = Grid(f).Rows(0)
                                                               Press(f, Keys.Enter)
                                                           End Sub),
                     OnForm(Of frm_Manag_REZERVACIJA_Lista)(Sub(f)
                                                                ' Builds "table: guest" for each row in grid order.
                                                                ' The expected array puts table 5 first, the day's
                                                                ' list being in time order.
                                                                dayGuests = Enumerable.Range(0, Grid(f).Rows.Count).Select(Function(i) CStr(Grid(f).Rows(i).Cells("st_description").Value) & ": " & CStr(Grid(f).Rows(i).Cells("rzz_person_name").Value)).ToArray()
                                                                f.UltraButton_Cancel.PerformClick()
                                                            End Sub))
            messages.AddRange(P.Messages)
            ' The second run is the period list with the period picker's default period. Its two
            ' rows and period label are read, and it raises no message, hence the empty P.Messages
            ' below.
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_rezervacije_period"),
                     OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
                     OnForm(Of frm_Manag_REZERVACIJA_Lista)(Sub(f)
                                                                listRows = Grid(f).Rows.Count
                                                                listPeriod = f.lbl_nadnevak.Text
                                                                f.UltraButton_Cancel.PerformClick()
                                                            End Sub))
        Finally
            File.WriteAllText(answer, before)
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = tables
        End Try
        ' The first run's three messages, in order: unknown table, new-reservation question, and
        ' the save refused without a date.
        Assert.Equal({mod_LANGUAGE.str_ResListSchema_MsgBox_Table_NotExists, mod_LANGUAGE.str_ResListSchema_MsgBox_New_Ask, mod_LANGUAGE.frm_Reservation_Msg_EMPTY_DATUM_REZERVACIJE}, messages)
        Assert.Empty(P.Messages)
        Assert.Equal(mod_LANGUAGE.str_PT_ZA_DAN & " 08.03.2025", day)
        Assert.StartsWith(mod_LANGUAGE.str_ResListSchema_BrRez_ALL & " 1 ", countBefore)
        Assert.StartsWith(mod_LANGUAGE.str_ResListSchema_BrRez_ALL & " 2 ", countAfter)
        Assert.Equal({"Stol 5: Marija", "Stol 7: Ivan"}, dayGuests)
        Dim log = P.Log()
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Management_Get_RESERVATION_ZAGLAVLJE @rzz_date=2025-03-08 00:00:00"))
        Dim insert = log.Single(Function(l) l.StartsWith("EXEC Management_Insert_RESERVATION_ALL"))
        ' Each Contains keeps the trailing comma so a value is matched whole: "@rzz_kn_id_fk=1,"
        ' cannot match an id of 10 or 12. Table 5, as typed, is stored with table id 3.
        Assert.Contains("@rzz_kn_id_fk=1,", insert)
        Assert.Contains("@rzz_st_id_fk=3,", insert)
        Assert.Contains("@rzz_date=2025-03-08 00:00:00,", insert)
        Assert.Contains("@rzz_date_time=2025-03-08 19:30:00,", insert)
        Assert.Contains("@rzz_person_name=Marija,", insert)
        Assert.Equal(2, listRows)
        Assert.StartsWith(mod_LANGUAGE.str_PT_PERIOD, listPeriod)
    End Sub

    ' Orders (a licence feature: set in memory as a registered copy has it): the list of the chosen period shows
    ' the kitchen/bar orders and their total; an order's details show its lines; an order deleted (asked) goes to
    ' its procedure and the list is read again.
    <Fact>
    Public Sub Orders_listed_with_details_and_one_deleted()
        Dim rows As Integer, total As String = Nothing, period As String = Nothing
        Dim number As String = Nothing, lines As Integer, lineName As String = Nothing
        ' The orders flag is forced on for this run and put back in the Finally.
        Dim orders = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA
        mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
        Try
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_narudzbe_lista"),
                     OnForm(Of frm_Manag_NARUDZBA_List_Query)(Sub(f)
                                                                  ' The query takes whole days. The header query logs
                                                                  ' the start at 00:00:00 and the end at 23:59:59, so
                                                                  ' the last day is read in full.
                                                                  f.UltraCalCombo_Datum_START.Value = New Date(2025, 3, 1)
                                                                  f.UltraCalCombo_Datum_END.Value = New Date(2025, 3, 31)
                                                                  f.UltraButton_OK.PerformClick()
                                                              End Sub),
                     OnForm(Of frm_Manag_NARUDZBA_List)(Sub(f)
                                                            rows = Grid(f).Rows.Count
                                                            total = f.lbl_TOTAL.Text
                                                            period = f.lbl_dateStartEnd.Text
                                                            Grid(f).ActiveRow = Grid(f).Rows(0)
                                                            ' Details on row 0 open the item form (number 120,
                                                            ' one line). The next step answers it before the
                                                            ' delete below.
                                                            f.UltraButton_Details.PerformClick()
                                                            Grid(f).ActiveRow = Grid(f).Rows(0)
                                                            ' Row 0 is made active again after the item form has
                                                            ' closed. The delete is asked, goes to the delete
                                                            ' procedure with id 9 (the same id the details
                                                            ' read), and the list header is read again.
                                                            f.UltraButton_Delete.PerformClick()
                                                            f.UltraButton_Cancel.PerformClick()
                                                        End Sub),
                     OnForm(Of frm_Manag_NARUDZBA_Item)(Sub(f)
                                                            number = f.lbl_sys_broj.Text
                                                            lines = Grid(f).Rows.Count
                                                            lineName = CStr(Grid(f).Rows(0).Cells("ar_naziv").Value)
                                                            f.UltraButton_Cancel.PerformClick()
                                                        End Sub))
        Finally
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = orders
        End Try
        Assert.Equal({mod_LANGUAGE.frmListaNarudzbi_AskDelete}, P.Messages)
        Assert.Equal(2, rows)
        Assert.Equal(23.5.ToString("####,##0.00"), total)
        Assert.Equal("01.03.2025 - 31.03.2025", period)
        Assert.Equal("120", number)
        Assert.Equal(1, lines)
        Assert.Equal("Kava", lineName)
        Dim log = P.Log()
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Management_Get_NARUDZBE_ZAGLAVLJE @day_start=2025-03-01 00:00:00, @day_end=2025-03-31 23:59:59"))
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Management_Get_NARUDZBA_BY_ID") AndAlso l.Contains("=9"))
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Management_Delete_NARUDZBA") AndAlso l.Contains("=9"))
        ' Two header reads: one as the list opens and one after the delete.
        Assert.Equal(2, log.Where(Function(l) l.StartsWith("EXEC Management_Get_NARUDZBE_ZAGLAVLJE")).Count())
    End Sub

    ' Daily float: the button lists the floats by day; a new one entered for a day is written through its
    ' procedure (day at midnight, amount) and lands in the list, and printed (asked) to the POS printer (FILE: the
    ' program's print file).
    <Fact>
    Public Sub Daily_float_entered_listed_and_printed()
        ' The POS output is read back from this file. It is deleted first so that only this run's
        ' print is found.
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        Dim rows, rowsAfter As Integer, selected As Object = Nothing
        Dim printer = mod_CONFIGURATION.varConfig_PRINTER_POS
        mod_CONFIGURATION.varConfig_PRINTER_POS = mod_CONFIGURATION.Init_Config_Default_PrintInfoObj()
        If File.Exists(printFile) Then File.Delete(printFile)
        Try
            ' Upis opens the item form. When it returns, the list has been read again: 2 rows
            ' become 3, and the new float, id 6, is the active row, which Tisak then prints after
            ' asking.
            P.RunJob(Sub(a) a.btn_ser_dnevni_polog.PerformClick(),
                     OnForm(Of frm_Service_Info_DNEVNI_POLOG_List)(Sub(f)
                                                                       rows = Grid(f).Rows.Count
                                                                       f.UltraButton_Upis.PerformClick()
                                                                       rowsAfter = Grid(f).Rows.Count
                                                                       selected = Grid(f).ActiveRow.Cells("dp_id_pk").Value
                                                                       f.UltraButton_Tisak.PerformClick()
                                                                       f.UltraButton_Cancel.PerformClick()
                                                                   End Sub),
                     OnForm(Of frm_Service_Info_DNEVNI_POLOG_Item)(Sub(f)
                                                                       ' The time part is dropped. A value at 14:20 is
                                                                       ' written with its day at 00:00:00, as the exact log
                                                                       ' line below requires.
                                                                       f.UltraCalCombo_Datum.Value = New Date(2025, 3, 8, 14, 20, 0)
                                                                       f.txt_ammount.Text = "200"
                                                                       f.UltraButton_OK.PerformClick()
                                                                   End Sub))
        Finally
            mod_CONFIGURATION.varConfig_PRINTER_POS = printer
        End Try
        Assert.Equal({mod_LANGUAGE.frmMan_DnevniPologList_MsgBox_AskPrint}, P.Messages)
        Assert.Equal(2, rows)
        Assert.Equal(3, rowsAfter)
        Assert.Equal(6, CInt(selected))
        ' An exact match on the whole line, so both parameters and their order are fixed: the day
        ' at 00:00:00 and the amount 200.
        Assert.Contains(P.Log(), Function(l) l = "EXEC Servis_Update_DNEVNI_POLOG @dp_vrijeme=2025-03-08 00:00:00, @dp_iznos=200")
        Dim printed = File.ReadAllText(printFile)
        Assert.Contains(mod_LANGUAGE.str_PRINT_Caption_POLOG_GOTOVINE, printed)
        Assert.Contains("08.03.2025", printed)
    End Sub

    ' Tips: the tool lists the closed bills; a tip on a bill older than 48 hours is refused; on today's bill the
    ' amount is typed, the payment type picked and the tip confirmed (asked); its sending to the fiscalization
    ' service (unreachable here) fails and says so, and the tip is saved on the bill, not signed.
    <Fact>
    Public Sub Tip_added_to_a_closed_bill_and_saved()
        ' This is the answer for a closed bill fetched by id. Bill 70's date is moved back and
        ' restored inside the list step, and restored again in the Finally in case a step throws.
        Dim answer = Path.Combine(P.Sql.DataFolder, "Pregledi_Get_RACUN_BY_ID.txt")
        Dim before = File.ReadAllText(answer)
        Dim bills As Integer, fiskError As String = Nothing, ask As String = Nothing
        Try
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_napojnice_izdavanje"),
                     OnForm(Of frm_Konobar_NAPOJNICA_LISTA_RACUNI)(Sub(f)
                                                                       bills = Grid(f).Rows.Count
                                                                       ' The question text is read from the form itself. It
                                                                       ' is compared with StartsWith because the message
                                                                       ' shown begins with it and adds more.
                                                                       ask = f.frm_NapojniceList_MsgBox_Izdavanje_ASK
                                                                       ' The bill as it stands three days later.
                                                                       File.WriteAllText(answer, before.Replace("ROW 70|12|12/PP1/1|" & Now.ToString("yyyy-MM-dd"), "ROW 70|12|12/PP1/1|" & Now.AddDays(-3).ToString("yyyy-MM-dd")))
                                                                       ' With the bill dated three days back, 72 hours
                                                                       ' exceed the 48-hour limit. The tip is refused with
                                                                       ' the first message, and no further form opens.
                                                                       f.UltraButton_IzdavanjeNapojnice.PerformClick()
                                                                       ' Put back at once, so the second click sees today's
                                                                       ' bill and goes on.
                                                                       File.WriteAllText(answer, before)
                                                                       ' Opens the number pad, then the payment types, then
                                                                       ' the confirmation question. Sending the tip then
                                                                       ' fails, and the last step answers its error box.
                                                                       f.UltraButton_IzdavanjeNapojnice.PerformClick()
                                                                       f.UltraButton_Cancel.PerformClick()
                                                                   End Sub),
                     OnForm(Of frm_Input_NUMBER_Touch)(Sub(f)
                                                           ' The amount is typed with a point; the update logs
                                                           ' @rz_fis_nap_iznos=2.5.
                                                           f.text_keyboard.Text = "2.5"
                                                           f.btn_OK.PerformClick()
                                                       End Sub),
                     OnForm(Of frm_Konobar_OPCIJE_NACINI_PLACANJA)(Sub(f)
                                                                       ' Row 1 is the second payment type, logged as id 2
                                                                       ' with the code K.
                                                                       Grid(f).ActiveRow = Grid(f).Rows(1)
                                                                       f.UltraButton_Odaberi.PerformClick()
                                                                   End Sub),
                     OnForm(Of frm_Pub_MESSAGEBOX_ERROR_FISKALIZACIJA)(Sub(f)
                                                                           fiskError = f.lbl_err_description.Text
                                                                           f.UltraButton_OK.PerformClick()
                                                                       End Sub))
        Finally
            File.WriteAllText(answer, before)
        End Try
        Assert.Equal(1, bills)
        ' Two message boxes: the 48-hour refusal, then the confirmation. The fiscal error comes in
        ' its own form and is not counted in P.Messages.
        Assert.Equal(2, P.Messages.Count)
        Assert.Equal(mod_LANGUAGE.frm_NapojniceList_MsgBox_Error_RacunIzdanViseOd48Sati, P.Messages(0))
        Assert.StartsWith(ask, P.Messages(1))
        Assert.False(String.IsNullOrEmpty(fiskError), "fiscalization error shown")
        Dim update = P.Log().Single(Function(l) l.StartsWith("EXEC Konobar_Update_RACUN_FISKAL_NAPOJNICA"))
        Assert.Contains("@rz_id_pk=70,", update)
        Assert.Contains("@rz_fis_nap_iznos=2.5,", update)
        Assert.Contains("@rz_fis_nap_pl_id_fk=2,", update)
        ' The tip is saved with its fiscalized flag at 0, the sending having failed.
        Assert.Contains("@rz_fis_nap_fiskalizirano=0,", update)
        Assert.Contains("@rz_fis_nap_np=K", update)
    End Sub

    ''' <summary>
    ''' Runs a job with the fiscalization error boxes (the service at 127.0.0.1 is unreachable) answered as they
    ''' come; returns their texts.
    ''' </summary>
    Private Function RunJobAnsweringFiscalErrors(ByVal start As Action(Of UserControl_ADMINISTRATOR), ByVal ParamArray steps As Func(Of Form, Type)()) As List(Of String)
        ' Holds the text of each error box answered, in the order answered. Callers count them,
        ' one per bill that went to signing.
        Dim errors As New List(Of String)
        Dim answer As System.Windows.Forms.Timer = Nothing
        ' The timer is made and started inside P.Do and disposed inside P.Do as well, so its
        ' creation and disposal take the same route.
        P.Do(Sub(m)
                 ' Every 100 ms it looks for error boxes. They can appear at any point in a job,
                 ' so they are answered by polling rather than by a step in the list.
                 answer = New System.Windows.Forms.Timer With {.Interval = 100}
                 AddHandler answer.Tick, Sub()
                                             ' ToList takes a snapshot, because clicking OK closes
                                             ' the box and would change Application.OpenForms
                                             ' during the loop. The Tag is set before the box is
                                             ' answered, so a box still visible on the next tick
                                             ' is neither counted nor clicked a second time.
                                             For Each f In Application.OpenForms.OfType(Of frm_Pub_MESSAGEBOX_ERROR_FISKALIZACIJA)().Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList()
                                                 f.Tag = "answered"
                                                 errors.Add(f.lbl_err_description.Text)
                                                 f.UltraButton_OK.PerformClick()
                                             Next
                                         End Sub
                 answer.Start()
             End Sub)
        ' The POS printer is set to the default print object, so bills printed during the job go
        ' to the print file. It is restored after the job.
        Dim printer = mod_CONFIGURATION.varConfig_PRINTER_POS
        mod_CONFIGURATION.varConfig_PRINTER_POS = mod_CONFIGURATION.Init_Config_Default_PrintInfoObj()
        Try
            P.RunJob(start, steps)
        Finally
            mod_CONFIGURATION.varConfig_PRINTER_POS = printer
            ' Disposing stops the timer. Doing it in the Finally leaves no poller running into the
            ' next test.
            P.Do(Sub(m) answer.Dispose())
        End Try
        Return errors
    End Function

    ' Bill editing, cancel: the tool lists the closed bills; the bill chosen is cancelled (asked): the storno bill
    ' (negative amount, sign S, linked to the bill) is written, its signing fails on the unreachable service and
    ' says so, it is printed (FILE: the program's print file) and linked; cancelling it again is refused.
    <Fact>
    Public Sub Closed_bill_cancelled_with_a_storno_bill_written_and_printed()
        ' Deleted first so that the print read at the end belongs to this run.
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        If File.Exists(printFile) Then File.Delete(printFile)
        Dim bills, billsAfter As Integer
        ' The log length before the run. Only entries after it are searched, since the shared log
        ' keeps earlier tests' procedure calls.
        Dim logBefore = P.Log().Count
        ' The first Akcija on row 0 cancels bill 70 after asking, and the list, read again, has 2
        ' rows. The second Akcija on row 0 is refused. Only the first writes a bill, so exactly
        ' one signing error is answered.
        Dim fiscal = RunJobAnsweringFiscalErrors(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_rac_uredivanje_storniranje"),
                                                 OnForm(Of frm_Manag_RACUN_List)(Sub(f)
                                                                                     bills = Grid(f).Rows.Count
                                                                                     Grid(f).ActiveRow = Grid(f).Rows(0)
                                                                                     f.UltraButton_Akcija.PerformClick()
                                                                                     billsAfter = Grid(f).Rows.Count
                                                                                     Grid(f).ActiveRow = Grid(f).Rows(0)
                                                                                     f.UltraButton_Akcija.PerformClick()
                                                                                     f.UltraButton_Cancel.PerformClick()
                                                                                 End Sub))
        Assert.Equal(1, bills)
        Assert.Equal(2, billsAfter)
        Assert.Single(fiscal)
        Assert.Equal({mod_LANGUAGE.frmManag_ChPayType_MsgBox_Storno_ASK, mod_LANGUAGE.frmManag_ChPayType_MsgBox_StornoOK, mod_LANGUAGE.frmManag_ChPayType_MsgBox_StorniranjeStorniranogRacuna}, P.Messages)
        Dim log = P.Log().Skip(logBefore).ToList()
        ' The storno bill is the negative of bill 70's 23.50, marked S and pointing back to 70.
        Dim insert = log.Single(Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL"))
        Assert.Contains("@rz_iznos=-23.5,", insert)
        Assert.Contains("@rz_fis_storno_sign=S,", insert)
        Assert.Contains("@rz_fis_racun_source_id=70,", insert)
        ' The storno, id 71, is linked to source bill 70 by a separate update.
        Assert.Contains(log, Function(l) l = "EXEC Management_Update_RACUN_ARCHIVE_POVEZNICA @rz_id_pk=71, @rz_fis_racun_source_id=70")
        Dim printed = File.ReadAllText(printFile)
        Assert.Contains("13/PP1/1", printed)
        ' The printed line shows the price 10.00, quantity -2.00 and amount -20.00, the negated
        ' quantity times the price. [.,] accepts either decimal separator, and " +" accepts any
        ' padding.
        Assert.Matches("Kava +10[.,]00 +-2[.,]00 +-20[.,]00", printed)
    End Sub

    ' Bill editing, payment type: the bill chosen gets another payment type (card, picked; asked): it is cancelled
    ' with a storno bill and issued again with the card (both written, their signing failing on the unreachable
    ' service); changing it again is refused as the bill is cancelled.
    <Fact>
    Public Sub Closed_bill_payment_type_changed()
        ' The log length before the run, so the two inserts counted below come from this run
        ' alone.
        Dim logBefore = P.Log().Count
        ' The Akcija here cancels bill 70 and writes it again with the payment type the last step
        ' picks. Two bills go to signing, so two error boxes are answered. The second Akcija is
        ' refused because the bill is already cancelled.
        Dim fiscal = RunJobAnsweringFiscalErrors(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_rac_uredivanje_izmjena_placanja"),
                                                 OnForm(Of frm_Manag_RACUN_List)(Sub(f)
                                                                                     Grid(f).ActiveRow = Grid(f).Rows(0)
                                                                                     f.UltraButton_Akcija.PerformClick()
                                                                                     Grid(f).ActiveRow = Grid(f).Rows(0)
                                                                                     f.UltraButton_Akcija.PerformClick()
                                                                                     f.UltraButton_Cancel.PerformClick()
                                                                                 End Sub),
                                                 OnForm(Of frm_Konobar_OPCIJE_NACINI_PLACANJA)(Sub(f)
                                                                                                   Grid(f).ActiveRow = Grid(f).Rows(1)
                                                                                                   f.UltraButton_Odaberi.PerformClick()
                                                                                               End Sub))
        Assert.Equal(2, fiscal.Count)
        Assert.Equal({mod_LANGUAGE.frmManag_ChPayType_MsgBox_IzmjenaPlacanja_ASK, mod_LANGUAGE.frmManag_ChPayType_MsgBox_IzmjenaPlacanja_OK, mod_LANGUAGE.frmManag_ChPayType_MsgBox_RacunJeVecStorniran}, P.Messages)
        ' The inserts are in log order: the storno first, then the new bill.
        Dim inserts = P.Log().Skip(logBefore).Where(Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL")).ToList()
        Assert.Equal(2, inserts.Count)
        Assert.Contains("@rz_iznos=-23.5,", inserts(0))
        Assert.Contains("@rz_fis_storno_sign=S,", inserts(0))
        ' The new bill keeps the full 23.50 with payment id 2 and code K, and has neither a storno
        ' sign nor a source bill.
        Assert.Contains("@rz_iznos=23.5,", inserts(1))
        Assert.Contains("@rz_placanje_id_fk=2,", inserts(1))
        Assert.Contains("@rz_fis_np=K,", inserts(1))
        Assert.Contains("@rz_fis_storno_sign=NULL,", inserts(1))
        Assert.Contains("@rz_fis_racun_source_id=NULL,", inserts(1))
    End Sub

    ' Consumption accounts: the list of the chosen period shows the accounts and their total; one deleted (asked)
    ' goes to its procedure.
    <Fact>
    Public Sub Consumption_accounts_listed_and_one_deleted()
        Dim rows As Integer, total As String = Nothing, period As String = Nothing
        ' The query form's period sets the list. The header query logs the end day as running to
        ' 23:59:59.
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_konzumacije_lista"),
               OnForm(Of frm_Manag_KONZUMACIJA_Query)(Sub(f)
                                                          f.UltraCalCombo_Datum_START.Value = New Date(2025, 3, 1)
                                                          f.UltraCalCombo_Datum_END.Value = New Date(2025, 3, 31)
                                                          f.UltraButton_OK.PerformClick()
                                                      End Sub),
               OnForm(Of frm_Manag_KONZUMACIJA_List)(Sub(f)
                                                         rows = Grid(f).Rows.Count
                                                         total = f.lbl_TOTAL.Text
                                                         period = f.lbl_dateStartEnd.Text
                                                         ' Row 0 is account 80, which the delete procedure
                                                         ' receives after the question.
                                                         Grid(f).ActiveRow = Grid(f).Rows(0)
                                                         f.UltraButton_Delete.PerformClick()
                                                         f.UltraButton_Cancel.PerformClick()
                                                     End Sub))
        Assert.Equal({mod_LANGUAGE.frmListaKonzumacija_AskDelete}, P.Messages)
        Assert.Equal(2, rows)
        ' 27.00 is both accounts together. It matches the use report's 20 for two coffees at 10
        ' plus 7 for two juices at 3.50.
        Assert.Equal(27.0.ToString("####,##0.00"), total)
        Assert.Equal("01.03.2025 - 31.03.2025", period)
        Dim log = P.Log()
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Management_Get_KONZUMACIJA_ZAGLAVLJE @day_start=2025-03-01 00:00:00, @day_end=2025-03-31 23:59:59"))
        ' An exact string: the delete is logged with account 80 and no other parameter.
        Assert.Contains("EXEC Management_Delete_KONZUMACIJA_ALL @kzz_id_pk=80", log)
    End Sub

    ' Consumption accounts, charged: the waiter and the customer chosen, the customer's open accounts are put
    ' together on one bill (their articles summed); closed with no discount and paid by the second payment type,
    ' the bill is written through its procedure with the accounts' total (its signing fails on the unreachable
    ' service and says so), each account is linked to it and the form says the bill was made.
    <Fact>
    Public Sub Consumption_account_charged()
        ' The log length before the run, so only this run's insert and links are searched.
        Dim logBefore = P.Log().Count
        Dim accounts, items As Integer, total As String = Nothing
        ' The steps in opening order are: the waiter picker, the customer choice, the customer
        ' list, the charging form, the list after Zakljucak, and the payment types. Signing the
        ' new bill fails once, and the poller answers that box.
        Dim fiscal = RunJobAnsweringFiscalErrors(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_konzumacije_naplata"),
                                                 OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                                                           Grid(f).ActiveRow = Grid(f).Rows(0)
                                                                                           Press(f, Keys.Enter)
                                                                                       End Sub),
                                                 OnForm(Of frm_Pub_SELECT_OSOBA)(Sub(f)
                                                                                     ' The customer is chosen from a list rather than
                                                                                     ' typed. Row 0 of that list is the customer whose
                                                                                     ' open accounts are charged.
                                                                                     f.UltraButton_OdabirOsobeIzListe.PerformClick()
                                                                                     f.UltraButton_OK.PerformClick()
                                                                                 End Sub),
                                                 OnForm(Of frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT)(Sub(f)
                                                                                                     Grid(f).ActiveRow = Grid(f).Rows(0)
                                                                                                     f.UltraButton_OK.PerformClick()
                                                                                                 End Sub),
                                                 OnForm(Of frm_Manag_KONZUMACIJA_Naplata)(Sub(f)
                                                                                              ' Two accounts are gathered, and their articles come
                                                                                              ' to two bill items. The total is 27.00, that is 20
                                                                                              ' + 7.
                                                                                              accounts = f.var_CurrentObj.KonzumacijeZaglavljeObj.Konzumacije_DView.Count
                                                                                              items = f.var_CurrentObj.racun_archive.StavkeRacunaDTable.Rows.Count
                                                                                              total = f.lbl_TOTAL.Text
                                                                                              f.UltraButton_ZAKLJUCAK.PerformClick()
                                                                                          End Sub),
                                                 OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                                          ' Row 0 of the small list, taken with Enter, closes
                                                                                          ' the bill with no discount.
                                                                                          Grid(f).ActiveRow = Grid(f).Rows(0)
                                                                                          Press(f, Keys.Enter)
                                                                                      End Sub),
                                                 OnForm(Of frm_Konobar_OPCIJE_NACINI_PLACANJA)(Sub(f)
                                                                                                   ' Row 1 is the second payment type, logged as
                                                                                                   ' @rz_placanje_id_fk=2.
                                                                                                   Grid(f).ActiveRow = Grid(f).Rows(1)
                                                                                                   f.UltraButton_Odaberi.PerformClick()
                                                                                               End Sub))
        Assert.Equal(2, accounts)
        Assert.Equal(2, items)
        Assert.Equal(27.0.ToString("####,##0.00"), total)
        Assert.Equal({mod_LANGUAGE.str_UC_Konobar_MsgBox_RacunIzKonzumacijaKreiran}, P.Messages)
        Assert.Single(fiscal)
        Dim log = P.Log().Skip(logBefore).ToList()
        Dim insert = log.Single(Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL"))
        Assert.Contains("@rz_iznos=27,", insert)
        Assert.Contains("@rz_placanje_id_fk=2,", insert)
        ' Both accounts, 80 and 81, are linked to the new bill 71, with one update each.
        Assert.Contains("EXEC Management_Update_KONZUMACIJA_RACUN_POVEZNICA @kzz_id_pk=80, @kzz_racun_id_fk=71", log)
        Assert.Contains("EXEC Management_Update_KONZUMACIJA_RACUN_POVEZNICA @kzz_id_pk=81, @kzz_racun_id_fk=71", log)
    End Sub

    ' Consumption accounts, charged: the same article at the same price, in one account discounted from a higher
    ' price (12.50 less 20 %), stays two items on the bill, each with its own amount before the discount.
    <Fact>
    Public Sub Consumption_charged_keeps_an_article_discounted_from_another_price_apart()
        ' This answer holds account 81's items. Its juice line is swapped for a coffee line, so
        ' both accounts hold the same article at 10.00.
        Dim answer = Path.Combine(P.Sql.DataFolder, "Management_Get_KONZUMACIJA_BY_ID@kzz_id_pk=81.txt")
        Dim before = File.ReadAllText(answer)
        Dim bezPopusta As New List(Of Double)
        Try
            ' The new line is two coffees at 10.00 carrying 12.50 and 25.00 where the juice
            ' carried 3.50 and 7.00. 25.00 less 20 % gives the same 20.00 as account 80's two
            ' coffees, yet the charge must keep them as two items.
            File.WriteAllText(answer, before.Replace("ROW 902|102|Sok|56|3.50|0.00|2.00|7.00|1.40|0.00|3.50|7.00|", "ROW 902|101|Kava|55|10.00|20.00|2.00|20.00|4.00|0.00|12.50|25.00|"))
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_konzumacije_naplata"),
                     OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                               Grid(f).ActiveRow = Grid(f).Rows(0)
                                                               Press(f, Keys.Enter)
                                                           End Sub),
                     OnForm(Of frm_Pub_SELECT_OSOBA)(Sub(f)
                                                         f.UltraButton_OdabirOsobeIzListe.PerformClick()
                                                         f.UltraButton_OK.PerformClick()
                                                     End Sub),
                     OnForm(Of frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT)(Sub(f)
                                                                         Grid(f).ActiveRow = Grid(f).Rows(0)
                                                                         f.UltraButton_OK.PerformClick()
                                                                     End Sub),
                     OnForm(Of frm_Manag_KONZUMACIJA_Naplata)(Sub(f)
                                                                  ' Collects each bill item's amount before discount:
                                                                  ' 20 for the undiscounted coffees and 25 for the
                                                                  ' discounted ones.
                                                                  For Each r As System.Data.DataRow In f.var_CurrentObj.racun_archive.StavkeRacunaDTable.Rows
                                                                      bezPopusta.Add(CDbl(r("rs_iznos_bez_popusta")))
                                                                  Next
                                                                  ' Cancelled without closing, so no bill is written
                                                                  ' in this test.
                                                                  f.UltraButton_Cancel.PerformClick()
                                                              End Sub))
        Finally
            File.WriteAllText(answer, before)
        End Try
        Assert.Equal({20.0, 25.0}, bezPopusta)
    End Sub

    ' Orders, articles used: the report of the chosen period lists the ordered articles by name with their
    ' quantities and amounts.
    <Fact>
    Public Sub Articles_used_in_the_orders_of_a_period()
        Dim names As String() = Nothing, period As String = Nothing
        Dim orders = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA
        mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
        Try
            ' The orders flag is forced on for this run and put back in the Finally.
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_narudzbe_utrosak_artikala"),
                   OnForm(Of frm_Manag_NARUDZBA_Utrosak_Artikala_Query)(Sub(f)
                                                                            f.UltraCalCombo_Datum_START.Value = New Date(2025, 3, 1)
                                                                            f.UltraCalCombo_Datum_END.Value = New Date(2025, 3, 31)
                                                                            f.UltraButton_OK.PerformClick()
                                                                        End Sub),
                   OnForm(Of frm_Manag_NARUDZBA_Utrosak_Artikala)(Sub(f)
                                                                      period = f.lbl_date.Text
                                                                      ' Builds "name quantity total" for each row. CDbl
                                                                      ' joined with & is formatted by the current culture,
                                                                      ' so any comma separator is replaced by a point
                                                                      ' before comparing: 3,5 becomes 3.5.
                                                                      names = Enumerable.Range(0, Grid(f).Rows.Count).Select(Function(i) CStr(Grid(f).Rows(i).Cells("ar_naziv").Value) & " " & CDbl(Grid(f).Rows(i).Cells("Kolicina").Value) & " " & CDbl(Grid(f).Rows(i).Cells("Total").Value)).ToArray()
                                                                      f.UltraButton_Cancel.PerformClick()
                                                                  End Sub))
        Finally
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = orders
        End Try
        Assert.Empty(P.Messages)
        Assert.Equal("01.03.2025 - 31.03.2025", period)
        ' Two coffees at 10 make 20, and one juice makes 3.5. The period's orders therefore total
        ' 23.5, the figure the orders list and the difference report also show.
        Assert.Equal({"Kava 2 20", "Sok 1 3.5"}, names.Select(Function(n) n.Replace(",", ".")).ToArray())
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Management_Get_NARUDZBE_PRODANI_ARTIKLI @day_start=2025-03-01 00:00:00, @day_end=2025-03-31 23:59:59"))
    End Sub

    ' Orders against bills: for the chosen period the difference report puts each ordered article beside what was
    ' billed (the juice ordered and not billed), with the totals; the full variant shows the same totals.
    <Fact>
    Public Sub Orders_against_bills_of_a_period()
        Dim rows As String() = Nothing, ordered As String = Nothing, billed As String = Nothing, difference As String = Nothing
        Dim fullOrdered As String = Nothing, fullBilled As String = Nothing
        Dim orders = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA
        mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
        Try
            ' Two runs over the period picker's default period: first the difference report, then
            ' its full variant, each with the orders flag on.
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_narudzbe_utrosak_artikala_razlika"),
                   OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
                   OnForm(Of frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika)(Sub(f)
                                                                              ' The juice, ordered once and never billed, shows 1
                                                                              ' here; the coffee, billed as ordered, shows 0.
                                                                              rows = Enumerable.Range(0, Grid(f).Rows.Count).Select(Function(i) CStr(Grid(f).Rows(i).Cells("ar_naziv").Value) & " " & CDbl(Grid(f).Rows(i).Cells("Kolicina_RAZLIKA").Value)).ToArray()
                                                                              ordered = f.lbl_ukupno_narudzba.Text
                                                                              billed = f.lbl_ukupno_racuni.Text
                                                                              difference = f.lbl_RAZLIKA.Text
                                                                              f.UltraButton_Cancel.PerformClick()
                                                                          End Sub))
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_narudzbe_utrosak_artikala_razlika_full"),
                   OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
                   OnForm(Of frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika_Full)(Sub(f)
                                                                                   fullOrdered = f.lbl_ukupno_narudzba.Text
                                                                                   fullBilled = f.lbl_ukupno_racuni.Text
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub))
        Finally
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = orders
        End Try
        Assert.Empty(P.Messages)
        Assert.Contains("Sok 1", rows)
        Assert.Contains("Kava 0", rows)
        ' Ordered 23.50 less billed 20.00 gives the 3.50 difference, which is the one juice.
        Assert.Equal(23.5.ToString("####,##0.00"), ordered)
        Assert.Equal(20.0.ToString("####,##0.00"), billed)
        Assert.Equal(3.5.ToString("####,##0.00"), difference)
        ' The full variant must show the same ordered and billed totals as the difference report.
        Assert.Equal(ordered, fullOrdered)
        Assert.Equal(billed, fullBilled)
    End Sub

    ' Orders against bills, full variant, over May 2025 (a coffee ordered at two prices): the list shows one row an
    ' article, and Tisak > A4 prints the number of those rows.
    <Fact>
    Public Sub Orders_against_bills_full_variant_to_A4_counts_its_rows()
        ' Starts at -1, so a step that never ran fails the row-count assertion instead of passing
        ' with 0.
        Dim rows As Integer = -1, pdf As String = Nothing
        Dim orders = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA
        mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
        Try
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_narudzbe_utrosak_artikala_razlika_full"),
                   ZalnoNorProgram.Period(New Date(2025, 5, 1), New Date(2025, 5, 31)),
                   OnForm(Of frm_Manag_NARUDZBA_Utrosak_Artikala_Razlika_Full)(Sub(f)
                                                                                   ' Counted on the grid before printing; the A4 report
                                                                                   ' must print the same count.
                                                                                   rows = Grid(f).Rows.Count
                                                                                   f.UltraButton_Tisak.PerformClick()
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub),
                   OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_a4.PerformClick()),
                   OnForm(Of frm_Pub_PRINT_A4)(Sub(f)
                                                   ' Renders the report to PDF bytes and reads them as
                                                   ' UTF-8 text, so the row-count caption and its
                                                   ' number can be searched as a string.
                                                   pdf = Text.Encoding.UTF8.GetString(f.ReportViewerA4.LocalReport.Render("PDF"))
                                                   f.UltraButton_CANCEL.PerformClick()
                                               End Sub))
        Finally
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = orders
        End Try
        Assert.Empty(P.Messages)
        Assert.Equal(2, rows)
        Assert.Contains(mod_LANGUAGE.str_frmPrintA4_BR_REDOVA & " 2", pdf)
    End Sub

    ' Orders, raw materials: the report of the chosen period lists the raw materials of the ordered articles by
    ' name; the difference report puts the orders' raw materials beside the bills' (the juice ordered, not billed).
    <Fact>
    Public Sub Raw_materials_of_the_orders_and_against_the_bills()
        Dim used As String() = Nothing, period As String = Nothing, difference As String() = Nothing
        Dim orders = mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA
        mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
        Try
            ' Two runs: the raw materials of the orders over the query form's period, then the
            ' difference against the bills over the period picker's default period.
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_narudzbe_utrosak_sirovina"),
                   OnForm(Of frm_Manag_NARUDZBA_Utrosak_Sirovina_Query)(Sub(f)
                                                                            f.UltraCalCombo_Datum_START.Value = New Date(2025, 3, 1)
                                                                            f.UltraCalCombo_Datum_END.Value = New Date(2025, 3, 31)
                                                                            f.UltraButton_OK.PerformClick()
                                                                        End Sub),
                   OnForm(Of frm_Manag_NARUDZBA_Utrosak_Sirovina)(Sub(f)
                                                                      period = f.lbl_date.Text
                                                                      ' Builds "name quantity" for each row, formatted by
                                                                      ' the current culture; commas are replaced by points
                                                                      ' before comparing.
                                                                      used = Enumerable.Range(0, Grid(f).Rows.Count).Select(Function(i) CStr(Grid(f).Rows(i).Cells("si_ime").Value) & " " & CDbl(Grid(f).Rows(i).Cells("KOLICINA").Value)).ToArray()
                                                                      f.UltraButton_Cancel.PerformClick()
                                                                  End Sub))
            P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_narudzbe_utrosak_sirovina_razlika"),
                   OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
                   OnForm(Of frm_Manag_NARUDZBA_Utrosak_Sirovina_Racuni_Razlika)(Sub(f)
                                                                                     difference = Enumerable.Range(0, Grid(f).Rows.Count).Select(Function(i) CStr(Grid(f).Rows(i).Cells("si_ime").Value) & " " & CDbl(Grid(f).Rows(i).Cells("KOLICINA_RAZLIKA").Value)).ToArray()
                                                                                     f.UltraButton_Cancel.PerformClick()
                                                                                 End Sub))
        Finally
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = orders
        End Try
        Assert.Empty(P.Messages)
        Assert.Equal("01.03.2025 - 31.03.2025", period)
        ' Two coffees use 0.014 of coffee beans, 0.007 each, and one juice uses 0.2 of orange
        ' juice.
        Assert.Equal({"Kava zrno 0.014", "Sok od naranče 0.2"}, used.Select(Function(n) n.Replace(",", ".")).ToArray())
        Assert.Contains("Kava zrno 0", difference)
        ' The 0.2 ordered but not billed shows as -0.2 here, while the coffee beans, billed as
        ' ordered, show 0.
        Assert.Contains("Sok od naranče -0.2", difference.Select(Function(n) n.Replace(",", ".")))
    End Sub

    ' Consumption accounts, use: for the chosen period the articles on the accounts are listed by name with their
    ' quantities and amounts, and the raw materials they used by name.
    <Fact>
    Public Sub Articles_and_raw_materials_used_on_consumption_accounts()
        Dim articles As String() = Nothing, materials As String() = Nothing
        ' Two runs over the period picker's default period: the articles on the accounts, then the
        ' raw materials they used.
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_konzumacije_utrosak_artikala"),
               OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
               OnForm(Of frm_Manag_KONZUMACIJA_Utrosak_Artikala)(Sub(f)
                                                                     articles = Enumerable.Range(0, Grid(f).Rows.Count).Select(Function(i) CStr(Grid(f).Rows(i).Cells("ar_naziv").Value) & " " & CDbl(Grid(f).Rows(i).Cells("Kolicina").Value) & " " & CDbl(Grid(f).Rows(i).Cells("Total").Value)).ToArray()
                                                                     f.UltraButton_Cancel.PerformClick()
                                                                 End Sub))
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_manag_konzumacije_utrosak_sirovina"),
               OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f) f.UltraButton_OK.PerformClick()),
               OnForm(Of frm_Manag_KONZUMACIJA_Utrosak_Sirovina)(Sub(f)
                                                                     materials = Enumerable.Range(0, Grid(f).Rows.Count).Select(Function(i) CStr(Grid(f).Rows(i).Cells("si_ime").Value) & " " & CDbl(Grid(f).Rows(i).Cells("KOLICINA").Value)).ToArray()
                                                                     f.UltraButton_Cancel.PerformClick()
                                                                 End Sub))
        Assert.Empty(P.Messages)
        ' Two coffees at 10 and two juices at 3.50 give 20 and 7, together the 27 the charging
        ' test puts on its bill.
        Assert.Equal({"Kava 2 20", "Sok 2 7"}, articles)
        ' 0.4 is two juices at 0.2 each, the per-juice figure the orders report gives. The coffee
        ' beans match the orders' 0.014 for two coffees.
        Assert.Equal({"Kava zrno 0.014", "Sok od naranče 0.4"}, materials.Select(Function(n) n.Replace(",", ".")).ToArray())
        Dim log = P.Log()
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Management_Get_KONZUMACIJA_PRODANI_ARTIKLI @day_start="))
        Assert.Contains(log, Function(l) l.StartsWith("EXEC Management_Get_KONZUMACIJA_UTROSAK_SIROVINE @day_start="))
    End Sub

End Class
