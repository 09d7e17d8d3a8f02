''' <summary>
''' Management jobs of the admin control (issue 22): open bills, offers, purchase orders, reservations,
''' orders, consumption, tips, bill editing, daily float, each from its tool or button behind the
''' licence, against the SQL Server stand-in with data/ and data_manag/.
''' </summary>
Public Class ManagementJobTests
    Implements IClassFixture(Of ManagementJobTests.Program)

    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            MyBase.New("data_manag")
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    ''' <summary>Asserts a call of proc whose logged line holds each part (the calls of proc shown otherwise).</summary>
    Private Sub Called(ByVal proc As String, ByVal ParamArray parts As String())
        Dim calls = P.Log().Where(Function(l) l.StartsWith("EXEC " & proc & " ") OrElse l = "EXEC " & proc).ToList()
        Assert.True(calls.Any(Function(l) parts.All(Function(x) l.Contains(x))), proc & " " & String.Join(", ", parts) & " not in: " & String.Join(vbLf, calls) & vbLf & String.Join(vbLf, P.Log().Skip(Math.Max(0, P.Log().Count - 8))))
    End Sub

    Private Shared Function Money(ByVal v As Double) As String
        Return v.ToString("####,##0.00")
    End Function

    ' Open bills: the list with its total, a bill's items; "reset in use" on the bill in use is asked
    ' (the one message) and written (Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE with wks_is_used off), the
    ' list read again.
    <Fact>
    Public Sub Open_bills_list_items_and_reset_in_use()
        Dim rows As Integer = -1, total As String = Nothing, items As Integer = -1, before = P.Log().Count
        Dim pick = Sub(f As frm_Manag_OTVORENI_RACUN_List, id As Integer)
                       f.UltraGrid_Main.ActiveRow = f.UltraGrid_Main.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().First(Function(r) CInt(r.Cells("wks_id_pk").Value) = id)
                   End Sub
        P.RunJob(Sub(uc) uc.btn_manag_otvoreni_racuni.PerformClick(),
                 ZalnoNorProgram.OnForm(Of frm_Manag_OTVORENI_RACUN_List)(Sub(f)
                                                                              rows = f.UltraGrid_Main.Rows.Count
                                                                              total = f.lbl_total.Text
                                                                              pick(f, 11)
                                                                              f.UltraButton_DetaljiRacuna.PerformClick()
                                                                              f.UltraButton_Cancel.PerformClick()
                                                                          End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Manag_OTVORENI_RACUN_Item)(Sub(f)
                                                                              items = ZalnoNorProgram.Grid(f).Rows.Count
                                                                              f.StartOptions_RESET_IN_USE()
                                                                          End Sub))
        Assert.Equal(2, rows)
        Assert.Equal(Money(37), total)
        Assert.Equal(2, items)
        Called("Management_Get_OTVORENI_RACUN_BY_ID", "@wks_id_pk=11")
        Called("Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE", "@wks_id_pk=11", "@wks_is_used=0")
        Assert.Equal(2, P.Log().Skip(before).Where(Function(l) l.StartsWith("EXEC Management_Get_OTVORENI_RACUNI_ZAGLAVLJE")).Count())
        Assert.Single(P.Messages)
    End Sub

    ' Daily float: the floats listed; a new one entered (day and amount) is saved through
    ' Servis_Update_DNEVNI_POLOG, listed with its new id, and printed to the POS printer (FILE).
    <Fact>
    Public Sub Daily_float_entered_listed_and_printed()
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        File.Delete(printFile)
        Dim before As Integer = -1, after As Integer = -1, activeId As Integer = -1
        P.RunJob(Sub(uc) uc.btn_ser_dnevni_polog.PerformClick(),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_DNEVNI_POLOG_List)(Sub(f)
                                                                                   Dim g = ZalnoNorProgram.Grid(f)
                                                                                   before = g.Rows.Count
                                                                                   f.UltraButton_Upis.PerformClick()
                                                                                   after = g.Rows.Count
                                                                                   activeId = CInt(g.ActiveRow.Cells("dp_id_pk").Value)
                                                                                   f.UltraButton_Tisak.PerformClick()
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Service_Info_DNEVNI_POLOG_Item)(Sub(f)
                                                                                   f.UltraCalCombo_Datum.Value = New Date(2024, 3, 16)
                                                                                   f.txt_ammount.Text = (150.0).ToString("0.00")
                                                                                   f.UltraButton_OK.PerformClick()
                                                                               End Sub))
        Called("Servis_Update_DNEVNI_POLOG", "@dp_vrijeme=2024-03-16 00:00:00", "@dp_iznos=150")
        Assert.Equal(2, before)
        Assert.Equal(3, after)
        Assert.Equal(3, activeId)
        Assert.Contains(Money(150), File.ReadAllText(printFile))
    End Sub

    ' Orders, list: the query's days sent (from 00:00 to 23:59:59), the orders of the answer listed
    ' with their total.
    <Fact>
    Public Sub Order_list_for_the_chosen_days()
        Dim rows As Integer = -1, total As String = Nothing, days As String = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_manag_narudzbe_lista"),
                 ZalnoNorProgram.OnForm(Of frm_Manag_NARUDZBA_List_Query)(Sub(f)
                                                                              f.UltraCalCombo_Datum_START.Value = New Date(2024, 3, 15)
                                                                              f.UltraCalCombo_Datum_END.Value = New Date(2024, 3, 15)
                                                                              f.UltraButton_OK.PerformClick()
                                                                          End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Manag_NARUDZBA_List)(Sub(f)
                                                                        rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                        total = f.lbl_TOTAL.Text
                                                                        days = f.lbl_dateStartEnd.Text
                                                                        f.UltraButton_Cancel.PerformClick()
                                                                    End Sub))
        Called("Management_Get_NARUDZBE_ZAGLAVLJE", "@day_start=2024-03-15 00:00:00", "@day_end=2024-03-15 23:59:59")
        Assert.Equal(2, rows)
        Assert.Equal(Money(25), total)
        Assert.Equal("15.03.2024 - 15.03.2024", days)
    End Sub

    ' Consumption accounts, list: the query's days sent, the accounts of the answer with their total.
    <Fact>
    Public Sub Consumption_account_list_for_the_chosen_days()
        Dim rows As Integer = -1, total As String = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_manag_konzumacije_lista"),
                 ZalnoNorProgram.OnForm(Of frm_Manag_KONZUMACIJA_Query)(Sub(f)
                                                                            f.UltraCalCombo_Datum_START.Value = New Date(2024, 3, 15)
                                                                            f.UltraCalCombo_Datum_END.Value = New Date(2024, 3, 15)
                                                                            f.UltraButton_OK.PerformClick()
                                                                        End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Manag_KONZUMACIJA_List)(Sub(f)
                                                                           rows = ZalnoNorProgram.Grid(f).Rows.Count
                                                                           total = f.lbl_TOTAL.Text
                                                                           f.UltraButton_Cancel.PerformClick()
                                                                       End Sub))
        Called("Management_Get_KONZUMACIJA_ZAGLAVLJE", "@day_start=2024-03-15 00:00:00", "@day_end=2024-03-15 23:59:59")
        Assert.Equal(2, rows)
        Assert.Equal(Money(75), total)
    End Sub

    ' Reservations, period: the period sent, the reservations of the answer listed with their guest.
    <Fact>
    Public Sub Reservations_of_a_period_listed()
        Dim rows As Integer = -1, period As String = Nothing, guest As String = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_manag_rezervacije_period"),
                 ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f)
                                                                      f.UltraCalendar_Start.CalendarInfo.ActiveDay = f.UltraCalendar_Start.CalendarInfo.GetDay(New Date(2024, 3, 20))
                                                                      f.UltraCalendar_End.CalendarInfo.ActiveDay = f.UltraCalendar_End.CalendarInfo.GetDay(New Date(2024, 3, 21))
                                                                      f.UltraButton_OK.PerformClick()
                                                                  End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Manag_REZERVACIJA_Lista)(Sub(f)
                                                                            Dim g = ZalnoNorProgram.Grid(f)
                                                                            rows = g.Rows.Count
                                                                            guest = CStr(g.Rows(0).Cells("rzz_person_name").Value)
                                                                            period = f.lbl_nadnevak.Text
                                                                            f.UltraButton_Cancel.PerformClick()
                                                                        End Sub))
        Called("Management_Get_RESERVATION_ZAGLAVLJE", "@rzz_date_start=2024-03-20", "@rzz_date_end=2024-03-21")
        Assert.Equal(2, rows)
        Assert.Equal("Horvat", guest)
        Assert.EndsWith("20.03.2024 - 21.03.2024", period)
    End Sub

    ' Purchase orders: the orders of the answer listed; a new one gets the next free number (3), is
    ' saved through Management_Insert_NABAVNI_NALOG_ALL and listed under the id it answers (5).
    <Fact>
    Public Sub Purchase_order_new_saved_and_listed()
        Dim before As Integer = -1, after As Integer = -1, number As String = Nothing, newId As Integer = -1
        P.RunJob(Sub(uc) uc.btn_manag_nabavni_nalog.PerformClick(),
                 ZalnoNorProgram.OnForm(Of frm_Manag_NABAVNI_NALOG_Lista)(Sub(f)
                                                                              Dim g = ZalnoNorProgram.Grid(f)
                                                                              before = g.Rows.Count
                                                                              f.UltraButton_Unos.PerformClick()
                                                                              after = g.Rows.Count
                                                                              newId = CInt(g.ActiveRow.Cells("nnz_id_pk").Value)
                                                                              f.UltraButton_Cancel.PerformClick()
                                                                          End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Manag_NABAVNI_NALOG_Item)(Sub(f)
                                                                             number = f.lbl_Broj_naloga.Text
                                                                             f.UltraButton_SaveAndExit.PerformClick()
                                                                         End Sub))
        Called("Management_Insert_NABAVNI_NALOG_ALL", "@nnz_broj=3")
        Assert.Equal("3", number)
        Assert.Equal(2, before)
        Assert.Equal(3, after)
        Assert.Equal(5, newId)
    End Sub

    ' Bill editing, cancel (storno): the closed bills listed (the table under st_name); cancelling bill
    ' 8/PP1/1 reads it by its id and is refused while the fiscalization certificate is missing: no storno
    ' bill is written.
    <Fact>
    Public Sub Cancelling_a_bill_is_refused_without_the_signing_certificate()
        Dim rows As Integer = -1
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_manag_rac_uredivanje_storniranje"),
                 ZalnoNorProgram.OnForm(Of frm_Manag_RACUN_List)(Sub(f)
                                                                     Dim g = ZalnoNorProgram.Grid(f)
                                                                     rows = g.Rows.Count
                                                                     g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().First(Function(r) CStr(r.Cells("rz_broj_full").Value) = "8/PP1/1")
                                                                     f.UltraButton_Akcija.PerformClick()
                                                                     f.UltraButton_Cancel.PerformClick()
                                                                 End Sub))
        Assert.Equal(2, rows)
        Called("Pregledi_Get_RACUN_BY_ID", "@rz_id_pk=8")
        Assert.StartsWith(mod_LANGUAGE.modPUB_CloseBill_ERR_EMPTY_CERTIFIKAT, Assert.Single(P.Messages))
        Assert.DoesNotContain(P.Log(), Function(l) l.StartsWith("EXEC Konobar_Insert_RACUN_ALL"))
    End Sub

    ' Tips: the closed bills listed with their tips; a tip on bill 8/PP1/1, closed more than 48 hours ago,
    ' is refused (its bill read by id, nothing written).
    <Fact>
    Public Sub Tip_on_a_bill_older_than_48_hours_is_refused()
        Dim rows As Integer = -1, total As String = Nothing
        P.RunJob(Sub(uc) uc.UltraToolbarsManager.PerformToolClick("tool_manag_napojnice_izdavanje"),
                 ZalnoNorProgram.OnForm(Of frm_Konobar_NAPOJNICA_LISTA_RACUNI)(Sub(f)
                                                                                   Dim g = ZalnoNorProgram.Grid(f)
                                                                                   rows = g.Rows.Count
                                                                                   total = f.lbl_TOTAL_RACUNI.Text
                                                                                   g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().First(Function(r) CStr(r.Cells("rz_broj_full").Value) = "8/PP1/1")
                                                                                   f.UltraButton_IzdavanjeNapojnice.PerformClick()
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub))
        Assert.Equal(2, rows)
        Assert.Equal(Money(70), total)
        Called("Pregledi_Get_RACUN_BY_ID", "@rz_id_pk=8")
        Assert.Equal({mod_LANGUAGE.frm_NapojniceList_MsgBox_Error_RacunIzdanViseOd48Sati}, P.Messages)
        Assert.DoesNotContain(P.Log(), Function(l) l.StartsWith("EXEC Konobar_Update_RACUN_FISKAL_NAPOJNICA"))
    End Sub

    ' Offers: the offers of the answer listed; a new one gets the next free number (3), is saved through
    ' Management_Insert_PONUDA_ALL and listed under the id it answers (7).
    <Fact>
    Public Sub Offer_new_saved_and_listed()
        Dim before As Integer = -1, after As Integer = -1, number As String = Nothing, newId As Integer = -1
        P.RunJob(Sub(uc) uc.btn_manag_ponude.PerformClick(),
                 ZalnoNorProgram.OnForm(Of frm_Manag_PONUDA_Lista)(Sub(f)
                                                                       Dim g = ZalnoNorProgram.Grid(f)
                                                                       before = g.Rows.Count
                                                                       f.UltraButton_Unos.PerformClick()
                                                                       after = g.Rows.Count
                                                                       newId = CInt(g.ActiveRow.Cells("pnz_id_pk").Value)
                                                                       f.UltraButton_Cancel.PerformClick()
                                                                   End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Manag_PONUDA_Item)(Sub(f)
                                                                      number = f.lbl_Broj_ponude.Text
                                                                      f.UltraButton_SaveAndExit.PerformClick()
                                                                  End Sub))
        Called("Management_Insert_PONUDA_ALL", "@pnz_broj=3")
        Assert.Equal("3", number)
        Assert.Equal(2, before)
        Assert.Equal(3, after)
        Assert.Equal(7, newId)
    End Sub

End Class
