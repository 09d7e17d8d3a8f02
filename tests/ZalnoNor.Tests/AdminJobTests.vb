''' <summary>
''' The admin jobs of the POS: each from its tool or button on UserControl_ADMINISTRATOR (ToolClick /
''' UltraButton_Click -> StartOption_* -> the worker's DoWork_* -> EndOption_*) to the form it opens,
''' behind the licence (as StartTests: nothing makes or passes a key), against the SQL Server stand-in
''' with data_admin, through the shared fixture (ZalnoNorProgram).
''' </summary>
Public Class AdminJobTests
    Implements IClassFixture(Of AdminJobTests.Program)

    ''' <summary>The program behind the licence, once for the class, on the stand-in with data_admin.</summary>
    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            MyBase.New("data_admin")
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    Private ReadOnly Property Messages As List(Of String)
        Get
            Return P.Messages
        End Get
    End Property

    Private Sub RunJob(start As Action(Of UserControl_ADMINISTRATOR), ParamArray steps As Func(Of Form, Type)())
        P.RunJob(start, steps)
    End Sub

    Private Shared Function OnForm(Of T As Form)(action As Action(Of T)) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(action)
    End Function

    Private Shared Function Grid(c As Control) As Infragistics.Win.UltraWinGrid.UltraGrid
        Return ZalnoNorProgram.Grid(c)
    End Function

    Private Function Log() As List(Of String)
        Return P.Log()
    End Function

    ' Suppliers: Izbornik > Partneri > Dobavljači lists the suppliers; "Unos" opens the item form, the new
    ' supplier is saved (its code checked) and lands in the list.
    <Fact>
    Public Sub Suppliers_list_and_a_new_supplier_saved()
        Dim rows, rowsAfter As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_partneri_dobavljaci"),
               OnForm(Of frm_Osnovno_DOBAVLJACI_List)(Sub(f)
                                                          rows = f.UltraGrid_Main.Rows.Count
                                                          f.UltraButton_Upis.PerformClick()
                                                          rowsAfter = f.UltraGrid_Main.Rows.Count
                                                          f.UltraButton_Cancel.PerformClick()
                                                      End Sub),
               OnForm(Of frm_Osnovno_DOBAVLJACI_Item)(Sub(f)
                                                          f.txt_name.Text = "Vinarija Istok"
                                                          f.txt_sifra.Text = "D3"
                                                          f.txt_oib.Text = "33392005961"
                                                          f.UltraButton_OK.PerformClick()
                                                      End Sub))
        Assert.Empty(Messages)
        Assert.Equal(2, rows)
        Assert.Equal(3, rowsAfter)
        Assert.Contains(Log(), Function(l) l.StartsWith("EXEC Osnovno_Insert_DOBAVLJACI") AndAlso l.Contains("@do_name=Vinarija Istok"))
    End Sub

    ' Articles: Izbornik > Osnovno > Lista artikala lists the active articles; "Unos" opens the item form with
    ' the next free code, the new article goes to its insert procedure and the reloaded list selects it.
    <Fact>
    Public Sub Articles_list_and_a_new_article_saved()
        Dim answer = Path.Combine(P.Sql.DataFolder, "Osnovno_Get_ARTIKLI.txt")
        Dim before = File.ReadAllText(answer)
        Dim rows, rowsAfter As Integer
        Dim code As String = Nothing, selected As Object = Nothing
        Try
            RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_artikli_lista"),
                   OnForm(Of frm_Osnovno_ARTIKLI_List)(Sub(f)
                                                           rows = Grid(f).Rows.Count
                                                           f.UltraButton_Upis.PerformClick()
                                                           rowsAfter = Grid(f).Rows.Count
                                                           selected = Grid(f).ActiveRow.Cells("ar_naziv").Value
                                                           f.UltraButton_Cancel.PerformClick()
                                                       End Sub),
                   OnForm(Of frm_Osnovno_ARTIKLI_Item)(Sub(f)
                                                           code = f.txt_sifra.Text
                                                           f.txt_name.Text = "Limunada"
                                                           f.txt_price.Text = "3"
                                                           ' The VAT group as its selection list sets it.
                                                           f.txt_PDV.Text = "PDV 25%" : f.lbl_PDV_ID.Text = "1" : f.lbl_PDV_postotak.Text = "25" : f.lbl_PDV_type.Text = "1"
                                                           ' The stand-in's database holds the article once it is inserted.
                                                           File.WriteAllText(answer, before.Replace(vbLf & "COLUMNS ar_id_pk:int|NormativItems:int",
                                                               vbLf & "ROW 3|3||Limunada|0|kom|3.00|-1.00|-1.00|-1.00|1|Piće|1|Bezalkoholna pića|-1|NULL|-1|NULL|0.00|1|PDV 25%|25.00|1|-1|NULL|-1|2025-01-05 10:00:00||1||-1|-1" &
                                                               vbLf & "COLUMNS ar_id_pk:int|NormativItems:int"))
                                                           f.UltraButton_OK.PerformClick()
                                                       End Sub))
        Finally
            File.WriteAllText(answer, before)
        End Try
        Assert.Empty(Messages)
        Assert.Equal(2, rows)
        Assert.Equal("3", code)
        Assert.Equal(3, rowsAfter)
        Assert.Equal("Limunada", selected)
        Assert.Contains(Log(), Function(l) l.StartsWith("EXEC Osnovno_Insert_ARTIKLI") AndAlso l.Contains("@ar_naziv=Limunada") AndAlso l.Contains("@ar_sifra=3") AndAlso l.Contains("@ar_pdv_fk=1"))
    End Sub

    ' Articles: the list's search (advanced by default) with an opening bracket typed looks for that character in the
    ' names; no article has one, so the grid shows none.
    <Fact>
    Public Sub Articles_searched_for_a_bracket_show_none()
        Dim rows, rowsAfter As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_artikli_lista"),
               OnForm(Of frm_Osnovno_ARTIKLI_List)(Sub(f)
                                                       rows = Grid(f).Rows.Count
                                                       f.Grid_START_SEARCH_MAIN("[")
                                                       rowsAfter = Grid(f).Rows.Count
                                                       f.Close()
                                                   End Sub))
        Assert.Equal(2, rows)
        Assert.Equal(0, rowsAfter)
    End Sub

    ' Waiters: a new waiter given the card code of an inactive one (hidden by the list's active-only filter) is
    ' refused with the form's message, and nothing is inserted.
    <Fact>
    Public Sub Waiter_with_the_card_code_of_an_inactive_waiter_refused()
        Dim answer = Path.Combine(P.Sql.DataFolder, "Osnovno_Get_KONOBARI.txt")
        Dim before = File.ReadAllText(answer)
        File.WriteAllText(answer, before.Replace("ROW 2|Petra|2|PT||0|", "ROW 2|Petra|2|PT|4002|0|"))
        Try
            RunJob(Sub(a) a.btn_osn_konobari.PerformClick(),
                   OnForm(Of frm_Osnovno_KONOBARI_List)(Sub(f)
                                                            f.UltraButton_Upis.PerformClick()
                                                            f.Close()
                                                        End Sub),
                   OnForm(Of frm_Osnovno_KONOBARI_Item)(Sub(f)
                                                            f.txt_name.Text = "Ivan"
                                                            f.txt_oznaka.Text = "IV"
                                                            f.txt_password.Text = "3"
                                                            f.txt_oib.Text = "33392005961"
                                                            f.txt_card_code.Text = "4002"
                                                            f.UltraButton_OK.PerformClick()
                                                            f.UltraButton_Cancel.PerformClick()
                                                        End Sub))
        Finally
            File.WriteAllText(answer, before)
        End Try
        Assert.Equal({mod_LANGUAGE.str_frmKonobar_MsgBox_Error_BarCodeExists}, Messages)
        Assert.DoesNotContain(Log(), Function(l) l.StartsWith("EXEC Osnovno_Insert_KONOBARI"))
    End Sub

    ' Waiters and payment types: each button of the admin control opens its list with the rows of its
    ' procedure (waiters filtered to the active ones, with the label the query adds). Tables are a licence feature:
    ' on this unregistered copy their button is locked and says so.
    <Fact>
    Public Sub Waiters_and_payment_types_lists_from_their_buttons_tables_locked_without_the_licence()
        Dim waiters, payments As Integer
        Dim active As String = Nothing
        RunJob(Sub(a) a.btn_osn_konobari.PerformClick(),
               OnForm(Of frm_Osnovno_KONOBARI_List)(Sub(f)
                                                        waiters = f.UltraGrid_Main.Rows.Count
                                                        active = CStr(f.UltraGrid_Main.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First().Cells("kn_active_string").Value)
                                                        f.Close()
                                                    End Sub))
        RunJob(Sub(a) a.btn_osn_nacini_placanja.PerformClick(),
               OnForm(Of frm_Osnovno_NACINI_PLACANJA_List)(Sub(f)
                                                               payments = Grid(f).Rows.Count
                                                               f.Close()
                                                           End Sub))
        Assert.Empty(Messages)
        Assert.Equal(1, waiters)
        Assert.Equal(mod_LANGUAGE_NEW.str_AKTIVNO, active)
        Assert.Equal(2, payments)

        Assert.False(mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES)
        RunJob(Sub(a) a.btn_osn_stolovi.PerformClick())
        Assert.Equal({mod_LANGUAGE.str_UC_Admin_MsgBox_OPTION_NOT_ACCESSIBLE}, Messages)
        Assert.DoesNotContain(Log(), Function(l) l.StartsWith("EXEC Osnovno_Get_STOLOVI"))
    End Sub

    ' Database info (Alati > Baza podataka > Info) shows the settings in use, the password masked.
    <Fact>
    Public Sub Database_info_shows_the_settings_in_use()
        Dim host As String = Nothing, name As String = Nothing, pswd As String = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_dbase_info"),
               OnForm(Of frm_Dbase_DATABASE_Item)(Sub(f)
                                                      host = f.lbl_db_adresa.Text
                                                      name = f.lbl_db_name.Text
                                                      pswd = f.lbl_db_pswd.Text
                                                      f.Close()
                                                  End Sub))
        Assert.Equal(P.Sql.ServerName, host)
        Assert.Equal("BluePOS_" & Now.Year, name)
        Assert.NotEqual("x", pswd)
    End Sub

    ' Work settings (Alati > Podešavanje > Rad > Osnovno): the first setting (the window toolbar on
    ' forms) changed through its yes/no dialog is saved on closing, read back from its file, and
    ' applied to the main form's border.
    <Fact>
    Public Sub Work_settings_changed_are_saved_and_read_back()
        Dim before = mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_rada_osnovno"),
               OnForm(Of frm_Service_Pod_Rada_OSNOVNO)(Sub(f)
                                                           Grid(f).ActiveRow = Grid(f).Rows(0)
                                                           f.UltraButton_Izmjena.PerformClick()
                                                           f.Close()
                                                       End Sub),
               OnForm(Of frm_Input_DA_NE)(Sub(f) f.DialogResult = If(before, DialogResult.No, DialogResult.Yes)))
        Dim saved = CType(mod_FILESYSTEM.modFile_GetObject_Deserialized(mod_STARTUP.app_directory & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Rad_Osnovno), cls_settings_rad_osnovno)
        Assert.Equal(Not before, saved.varConfig_BLUEPOS_TOOLBAR_ON_FORMS)
        Assert.Equal(Not before, mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS)
        Assert.Equal(If(before, FormBorderStyle.None, FormBorderStyle.FixedSingle), mod_STARTUP.memfrm_frmMain.FormBorderStyle)
    End Sub

End Class
