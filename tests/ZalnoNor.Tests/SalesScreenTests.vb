Imports Xunit
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' The program behind its licence with a PC edition with tables (the licence stays unregistered),
''' the tables of data_screens (Stol 5, Stol 2 with Marko's open bill, Vrt 7) and three articles.
''' </summary>
Public Class SalesScreenProgram
    Inherits ZalnoNorProgram

    Public Sub New()
        MyBase.New("data_screens")
    End Sub

    ''' <summary>
    ''' The formats mod_STARTUP.main gives the program's thread (the fixture starts after main). Work handed
    ''' to that thread runs under the test thread's culture (Mono's Invoke carries it), so a test sets these.
    ''' </summary>
    Public Shared Function Formats() As System.Globalization.CultureInfo
        Dim hr As New System.Globalization.CultureInfo("hr-HR", True)
        hr.NumberFormat.NumberDecimalSeparator = ","
        hr.NumberFormat.NumberGroupSeparator = "."
        Return hr
    End Function

    Protected Overridable ReadOnly Property Edition As Enum_PROGRAM_TYPE
        Get
            Return Enum_PROGRAM_TYPE.PC
        End Get
    End Property

    Protected Overrides Sub Prepare(ByVal programFolder As String)
        File.Copy(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data_screens", "certifikat.pfx"), programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Certifikat)
    End Sub

    ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
    Protected Overrides Sub Licensed()
        For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
            lic.var_PROGRAM_TYPE_ENUM = Edition
            lic.var_PROGRAM_USE_TABLES = True
        Next
    End Sub
End Class

''' <summary>The same with a TOUCH edition.</summary>
Public Class SalesTouchScreenProgram
    Inherits SalesScreenProgram

    Protected Overrides ReadOnly Property Edition As Enum_PROGRAM_TYPE
        Get
            Return Enum_PROGRAM_TYPE.TOUCH
        End Get
    End Property
End Class

Public Class SalesScreenTests
    Implements IClassFixture(Of SalesScreenProgram)

    Private ReadOnly P As SalesScreenProgram

    Public Sub New(ByVal program As SalesScreenProgram)
        P = program
    End Sub

    ''' <summary>Runs action once on the first shown form of type T (while the program's thread waits in a dialog).</summary>
    Friend Shared Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If f Is Nothing Then Return
                                tm.Stop()
                                tm.Dispose()
                                action(f)
                            End Sub
        tm.Start()
    End Sub

    ''' <summary>The visible controls of a screen that lie outside the main form's client area, by name.</summary>
    Friend Shared Function OutsideTheForm(ByVal m As frm_MAIN, ByVal screen As Control) As List(Of String)
        Dim result As New List(Of String)
        Dim walk As Action(Of Control) = Nothing
        walk = Sub(c)
                   If Not c.Visible Then Return
                   Dim r = m.RectangleToClient(c.RectangleToScreen(c.ClientRectangle))
                   If Not m.ClientRectangle.Contains(r) Then result.Add(c.Name & " " & r.ToString())
                   For Each child As Control In c.Controls
                       walk(child)
                   Next
               End Sub
        walk(screen)
        Return result
    End Function

    ''' <summary>Each shown cell of a grid as the waiter reads it: its text, or "unreadable" when its colours are alike.</summary>
    Friend Shared Function ShownCells(ByVal g As UltraGrid) As List(Of String)
        Dim v = g.Controls.OfType(Of DataGridView)().Single()
        Dim result As New List(Of String)
        For Each vr As DataGridViewRow In v.Rows
            For Each dc In v.Columns.Cast(Of DataGridViewColumn)().Where(Function(x) x.Visible).OrderBy(Function(x) x.DisplayIndex)
                Dim st = vr.Cells(dc.Index).InheritedStyle
                result.Add(If(st.ForeColor.ToArgb() = st.BackColor.ToArgb(), "unreadable", CStr(vr.Cells(dc.Index).FormattedValue)))
            Next
        Next
        Return result
    End Function

    ''' <summary>The waiter logs in by code and opens table 5, where the article code is typed into the new-item row.</summary>
    Private Shared Sub OpenTableWithArticle(ByVal m As frm_MAIN, ByVal code As String)
        m.UC_BPOS_START___M_A_I_N()
        m.UC_Login.TextBox_password.Text = "1234"
        m.UC_Login.btn_key_ENTER.PerformClick()
        m.UC_Stol.StartOption_STOL_INSERTED("5")
        Dim g = ZalnoNorProgram.Grid(m.UC_Konobar)
        m.UC_Konobar.UltraGrid_Main_NEW_ROW_CELL()
        g.PerformAction(UltraGridAction.EnterEditMode)
        g.ActiveCell.EditorResolved.Value = code
        g.PerformAction(UltraGridAction.ExitEditMode)
    End Sub

    ' What the waiter sees (PC): the table map's buttons carry their tables (with the open bill's
    ' waiter and total), the bill grid's headers and the three items typed show readable texts, and
    ' each screen's controls lie within the main form.
    <Fact>
    Public Sub Table_map_and_bill_grid_show_their_texts_within_the_form()
        Dim tables As New List(Of String)
        Dim mapOutside, billOutside As List(Of String)
        Dim headers As New List(Of String)
        Dim cells As List(Of String) = Nothing
        mapOutside = Nothing : billOutside = Nothing
        P.Do(Sub(m)
                 Threading.Thread.CurrentThread.CurrentCulture = SalesScreenProgram.Formats()
                 m.UC_BPOS_START___M_A_I_N()
                 m.UC_Login.TextBox_password.Text = "1234"
                 m.UC_Login.btn_key_ENTER.PerformClick()
                 For Each n In {"MyButton_5", "MyButton_2", "MyButton_7"}
                     Dim b = m.UC_Stol.Controls.Find(n, True).Single()
                     tables.Add(If(b.Visible, b.Text, "hidden"))
                 Next
                 mapOutside = OutsideTheForm(m, m.UC_Stol)
                 OpenTableWithArticle(m, "101")
                 Dim g = ZalnoNorProgram.Grid(m.UC_Konobar)
                 For Each code In {"102", "103"}
                     m.UC_Konobar.UltraGrid_Main_NEW_ROW_CELL()
                     g.PerformAction(UltraGridAction.EnterEditMode)
                     g.ActiveCell.EditorResolved.Value = code
                     g.PerformAction(UltraGridAction.ExitEditMode)
                 Next
                 Application.DoEvents()
                 Dim v = g.Controls.OfType(Of DataGridView)().Single()
                 headers.AddRange(v.Columns.Cast(Of DataGridViewColumn)().Where(Function(x) x.Visible).OrderBy(Function(x) x.DisplayIndex).Select(Function(x) If(v.ColumnHeadersVisible, x.HeaderText, "")))
                 cells = ShownCells(g)
                 billOutside = OutsideTheForm(m, m.UC_Konobar)
             End Sub)
        Assert.Equal({"Stol 5", "Stol 2" & vbCrLf & "(Marko)" & vbCrLf & "12,60", "Vrt 7"}, tables)
        Assert.Empty(mapOutside)
        Assert.Equal({"Šifra", "Naziv", "JMJ", "Kol.", "P(%)", "Cijena", "Iznos"}, headers)
        Assert.Equal({"101", "Kava", "kom", "1,00", "0,00", "10,00", "10,00",
                      "102", "Voda", "kom", "1,00", "0,00", "1,80", "1,80",
                      "103", "Sok", "kom", "1,00", "0,00", "3,00", "3,00"}, cells)
        Assert.Empty(billOutside)
    End Sub

    ' The table map's pictures (PC): a free table (Stol 5) and one taken by another waiter (Stol 2, Marko's
    ' bill) show opaque pictures of different colours, neither of them the colour of the captions on them.
    <Fact>
    Public Sub Table_map_pictures_tell_free_and_taken_tables_apart()
        Dim pictures As New List(Of System.Drawing.Color)
        Dim captions As New List(Of Integer)
        P.Do(Sub(m)
                 m.UC_BPOS_START___M_A_I_N()
                 m.UC_Login.TextBox_password.Text = "1234"
                 m.UC_Login.btn_key_ENTER.PerformClick()
                 For Each n In {"MyButton_5", "MyButton_2"}
                     Dim b = CType(m.UC_Stol.Controls.Find(n, True).Single(), Button)
                     pictures.Add(CType(b.Image, System.Drawing.Bitmap).GetPixel(b.Image.Width \ 2, b.Image.Height \ 2))
                     captions.Add(b.ForeColor.ToArgb())
                 Next
             End Sub)
        Assert.All(pictures, Sub(c) Assert.Equal(255, CInt(c.A)))
        Assert.NotEqual(pictures(0).ToArgb(), pictures(1).ToArgb())
        Assert.All(pictures, Sub(c) Assert.DoesNotContain(c.ToArgb(), captions))
    End Sub

    ' Typing a quantity on a bill item (PC): the activated quantity cell enters edit mode (the code's
    ' action 44, then the cell's own Activation made AllowEdit), 2 typed and committed recalculates
    ' the item (1.80 -> 3.60) and the bill total.
    <Fact>
    Public Sub Quantity_typed_into_the_bill_grid_recalculates_the_item()
        Dim inEdit, editable As Boolean
        Dim kolicina, iznos, total As Double
        P.Do(Sub(m)
                 Threading.Thread.CurrentThread.CurrentCulture = SalesScreenProgram.Formats()
                 OpenTableWithArticle(m, "102")
                 Dim g = ZalnoNorProgram.Grid(m.UC_Konobar)
                 Dim cell = g.Rows(0).Cells("wkss_kolicina")
                 g.ActiveCell = cell
                 inEdit = cell.IsInEditMode
                 editable = cell.Activation = Activation.AllowEdit
                 cell.EditorResolved.Value = "2"
                 g.PerformAction(UltraGridAction.ExitEditMode)
                 kolicina = CDbl(g.Rows(0).Cells("wkss_kolicina").Value)
                 iznos = CDbl(g.Rows(0).Cells("wkss_iznos").Value)
                 total = m.UC_Konobar.v_Current_RACUN.Total_Ukupno
             End Sub)
        Assert.True(inEdit, "quantity cell in edit mode")
        Assert.True(editable)
        Assert.Equal(2.0, kolicina)
        Assert.Equal(3.6, iznos)
        Assert.Equal(3.6, total)
    End Sub

    ' A digit typed on the quantity of a bill item whose cell is active but out of edit mode (PC, with
    ' orders in use): an item not yet ordered takes it (5, 1.80 -> 9.00); an ordered one refuses it with
    ' the message and keeps its quantity.
    <Fact>
    Public Sub Digit_typed_on_an_item_quantity_changes_it_unless_ordered()
        Dim kolicina, iznos, naruceno As Double
        Dim messages As New List(Of String)
        P.Do(Sub(m)
                 Threading.Thread.CurrentThread.CurrentCulture = SalesScreenProgram.Formats()
                 OpenTableWithArticle(m, "102")
                 Dim g = ZalnoNorProgram.Grid(m.UC_Konobar)
                 Dim v = g.Controls.OfType(Of DataGridView)().Single()
                 Dim type = Sub(c As Char) GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(v, {New KeyPressEventArgs(c)})
                 mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
                 Try
                     g.ActiveCell = g.Rows(0).Cells("wkss_kolicina")
                     g.PerformAction(UltraGridAction.ExitEditMode)
                     type("5"c)
                     g.PerformAction(UltraGridAction.ExitEditMode)
                     kolicina = CDbl(g.Rows(0).Cells("wkss_kolicina").Value)
                     iznos = CDbl(g.Rows(0).Cells("wkss_iznos").Value)
                     g.Rows(0).Cells("wkss_nar_naruceno").Value = True
                     P.Messages.Clear()
                     type("7"c)
                     g.PerformAction(UltraGridAction.ExitEditMode)
                     naruceno = CDbl(g.Rows(0).Cells("wkss_kolicina").Value)
                     messages.AddRange(P.Messages)
                 Finally
                     mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = False
                 End Try
             End Sub)
        Assert.Equal(5.0, kolicina)
        Assert.Equal(9.0, iznos)
        Assert.Equal(5.0, naruceno)
        Assert.Equal({mod_LANGUAGE.str_UC_Konobar_MsgBox_ERROR_KOLICINA_UNORDERED_ARTICLE}, messages)
    End Sub

    ' Price change (PC, the waiter's price right): frm_Input_NUMBER shows the price in the program's
    ' formats (1,8) and takes 3,20; the item and the bill total become 3.20.
    <Fact>
    Public Sub Price_with_decimals_changes_the_item_price()
        Dim shown As String = Nothing
        Dim cijena, total As Double
        P.Do(Sub(m)
                 Threading.Thread.CurrentThread.CurrentCulture = SalesScreenProgram.Formats()
                 OpenTableWithArticle(m, "102")
                 Dim g = ZalnoNorProgram.Grid(m.UC_Konobar)
                 g.ActiveRow = g.Rows(0)
                 mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_ARTIKAL_CIJENA = True
                 WhenShown(Of frm_Input_NUMBER)(Sub(f)
                                                    shown = f.txt_value.Text
                                                    f.txt_value.Text = "3,20"
                                                    f.btn_OK.PerformClick()
                                                End Sub)
                 Try
                     m.UC_Konobar.StartOption_IZMJENA_CIJENE_STAVKE()
                 Finally
                     mod_PUBLIC_VARIABLES.varConfig_KONOBAR_VODITELJ_USED.var_CONFIG_Konobar_RACUN_ARTIKAL_CIJENA = False
                 End Try
                 cijena = CDbl(g.Rows(0).Cells("wkss_cijena").Value)
                 total = m.UC_Konobar.v_Current_RACUN.Total_Ukupno
             End Sub)
        Assert.Equal("1,8", shown)
        Assert.Equal(3.2, cijena)
        Assert.Equal(3.2, total)
    End Sub

    ' Moving the bill to another table (PC actions, "izmjena stola"): Vrt 7 tapped in
    ' frm_Konobar_STOL_SELECT moves the bill's header (Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE), the
    ' form closes with OK and the bill screen is on table 7.
    <Fact>
    Public Sub Bill_moved_to_another_table()
        Dim result As DialogResult = DialogResult.None
        Dim racun As cls_main_OTVORENI_RACUN = Nothing
        Dim label As String = Nothing
        Dim errors = Path.Combine(P.Dir, mod_UPDATE.str_CONFIG_FILE_NAME_Errors.Replace("\", "/"))
        P.Do(Sub(m)
                 OpenTableWithArticle(m, "101")
                 WhenShown(Of frm_Konobar_OPCIJE_AKCIJE)(Sub(f) f.btn_Option_IZMJENA_STOLA_ZA_RACUN.PerformClick())
                 WhenShown(Of frm_Konobar_STOL_SELECT)(Sub(f)
                                                           Dim vrt = f.Controls.Find("MyButton_7", True).OfType(Of Infragistics.Win.Misc.UltraButton)().First()
                                                           vrt.PerformClick()
                                                           result = f.DialogResult
                                                       End Sub)
                 m.UC_Konobar.StartSelectedOption_AKCIJE()
                 racun = m.UC_Konobar.v_Current_RACUN
                 label = m.UC_Konobar.lbl_table.Text
             End Sub)
        Assert.Equal(DialogResult.OK, result)
        Assert.Equal(9, racun.Stol_ID)
        Assert.Equal(7, racun.Stol_Number)
        Assert.Equal("Vrt 7", racun.Stol_Name)
        Assert.Equal("7", label)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Konobar_Update_OTVORENI_RACUN_ZAGLAVLJE") AndAlso l.Contains("@wks_stol_id_fk=9"))
        Assert.False(File.Exists(errors), "program error log: " & If(File.Exists(errors), File.ReadAllText(errors), ""))
    End Sub
End Class

Public Class SalesTouchScreenTests
    Implements IClassFixture(Of SalesTouchScreenProgram)

    Private ReadOnly P As SalesTouchScreenProgram

    Public Sub New(ByVal program As SalesTouchScreenProgram)
        P = program
    End Sub

    ' What the waiter sees (TOUCH): the table map's buttons carry their tables and its controls lie
    ' within the main form; the bill screen shows its article and group buttons with their names
    ' within the form, and an article tapped shows as a readable row of the bill grid.
    <Fact>
    Public Sub Table_map_and_touch_bill_show_their_buttons_and_rows_within_the_form()
        Dim tables As New List(Of String)
        Dim buttons As New List(Of String)
        Dim mapOutside As List(Of String) = Nothing
        Dim billOutside As List(Of String) = Nothing
        Dim cells As List(Of String) = Nothing
        P.Do(Sub(m)
                 Threading.Thread.CurrentThread.CurrentCulture = SalesScreenProgram.Formats()
                 m.UC_BPOS_START___M_A_I_N()
                 m.UC_Login.TextBox_password.Text = "1234"
                 m.UC_Login.btn_key_ENTER.PerformClick()
                 For Each n In {"MyButton_5", "MyButton_2", "MyButton_7"}
                     Dim b = m.UC_Stol.Controls.Find(n, True).Single()
                     tables.Add(If(b.Visible, b.Text, "hidden"))
                 Next
                 mapOutside = SalesScreenTests.OutsideTheForm(m, m.UC_Stol)
                 m.UC_Stol.StartOption_STOL_INSERTED("5")
                 Dim touch = m.UC_Konobar_TOUCH
                 For Each n In {"MyButton_101", "MyButton_102", "MyButton_103"}
                     Dim b = touch.Controls.Find(n, True).Single()
                     buttons.Add(If(b.Visible, b.Text, "hidden"))
                 Next
                 CType(touch.Controls.Find("MyButton_102", True).Single(), Infragistics.Win.Misc.UltraButton).PerformClick()
                 Application.DoEvents()
                 ' the bill grid of the view in use: the one bound to the bill's items
                 Dim billGrid As UltraGrid = Nothing
                 For Each n In {"UltraGrid_Main_VIEW_1_A", "UltraGrid_Main_VIEW_1_B", "UltraGrid_Main_VIEW_2"}
                     Dim g = CType(touch.Controls.Find(n, True).Single(), UltraGrid)
                     If g.DataSource Is touch.v_Current_RACUN.Stavke_DView Then billGrid = g
                 Next
                 cells = SalesScreenTests.ShownCells(billGrid)
                 billOutside = SalesScreenTests.OutsideTheForm(m, billGrid)
                 For Each n In {"MyButton_101", "MyButton_102", "MyButton_103"}
                     billOutside.AddRange(SalesScreenTests.OutsideTheForm(m, touch.Controls.Find(n, True).Single()))
                 Next
                 ' the group button (it has no name: found by its text)
                 Dim grupa As Control = Nothing
                 Dim find As Action(Of Control) = Nothing
                 find = Sub(c)
                            If grupa Is Nothing AndAlso TypeOf c Is Infragistics.Win.Misc.UltraButton AndAlso c.Visible AndAlso c.Text = "Pica" Then grupa = c
                            For Each child As Control In c.Controls
                                find(child)
                            Next
                        End Sub
                 find(touch)
                 buttons.Add(If(grupa Is Nothing, "no group button", grupa.Text))
                 If grupa IsNot Nothing Then billOutside.AddRange(SalesScreenTests.OutsideTheForm(m, grupa))
             End Sub)
        Assert.Equal({"Stol 5", "Stol 2" & vbCrLf & "(Marko)" & vbCrLf & "12,60", "Vrt 7"}, tables)
        Assert.Empty(mapOutside)
        Assert.Equal({"Kava", "Voda", "Sok", "Pica"}, buttons)
        Assert.Equal({"102", "Voda", "kom", "1,00", "1,80", "0,00", "1,80"}, cells)
        Assert.Empty(billOutside)
    End Sub

    ' The TOUCH bill's total: Kava and Voda tapped on table 5 show 11,80 in the total label, which lies
    ' within the main form.
    <Fact>
    Public Sub Touch_bill_total_shows_within_the_form()
        Dim total As String = Nothing
        Dim outside As List(Of String) = Nothing
        P.Do(Sub(m)
                 Threading.Thread.CurrentThread.CurrentCulture = SalesScreenProgram.Formats()
                 m.UC_BPOS_START___M_A_I_N()
                 m.UC_Login.TextBox_password.Text = "1234"
                 m.UC_Login.btn_key_ENTER.PerformClick()
                 m.UC_Stol.StartOption_STOL_INSERTED("5")
                 Dim touch = m.UC_Konobar_TOUCH
                 For Each n In {"MyButton_101", "MyButton_102"}
                     CType(touch.Controls.Find(n, True).Single(), Infragistics.Win.Misc.UltraButton).PerformClick()
                 Next
                 Application.DoEvents()
                 total = If(touch.lbl_TotalPrice.Visible, touch.lbl_TotalPrice.Text, "hidden")
                 outside = SalesScreenTests.OutsideTheForm(m, touch.lbl_TotalPrice)
             End Sub)
        Assert.Equal("11,80", total)
        Assert.Empty(outside)
    End Sub

    ' Price level 3 with tapped items added up (TOUCH): Sok tapped twice is one line of 2 at its third
    ' price (2,40, total 4,80); that line set to 1,5 and tapped again holds 2,5.
    <Fact>
    Public Sub Tapped_item_adds_up_on_its_line_at_price_level_3()
        Dim rows As Integer
        Dim cijena, kolicina, total, kolicinaPola As Double
        P.Do(Sub(m)
                 m.UC_BPOS_START___M_A_I_N()
                 m.UC_Login.TextBox_password.Text = "1234"
                 m.UC_Login.btn_key_ENTER.PerformClick()
                 m.UC_Stol.StartOption_STOL_INSERTED("5")
                 Dim touch = m.UC_Konobar_TOUCH
                 Dim sok = CType(touch.Controls.Find("MyButton_103", True).Single(), Infragistics.Win.Misc.UltraButton)
                 Dim popust = mod_CONFIGURATION.varConfig_DISCOUNT.EnumPopustType
                 Dim zbroji = mod_CONFIGURATION.varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_AUTO_KOLICINA
                 mod_CONFIGURATION.varConfig_DISCOUNT.EnumPopustType = Enum_SISTEMSKI_POPUST_TYPE.POPUSTNE_CIJENE_3
                 mod_CONFIGURATION.varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_AUTO_KOLICINA = True
                 Try
                     sok.PerformClick()
                     sok.PerformClick()
                     Dim stavke = touch.v_Current_RACUN.Stavke_DView
                     rows = stavke.Count
                     cijena = CDbl(stavke(0)("wkss_cijena"))
                     kolicina = CDbl(stavke(0)("wkss_kolicina"))
                     total = touch.v_Current_RACUN.Total_Ukupno
                     stavke(0).Row("wkss_kolicina") = 1.5
                     sok.PerformClick()
                     kolicinaPola = CDbl(stavke(0)("wkss_kolicina"))
                 Finally
                     mod_CONFIGURATION.varConfig_DISCOUNT.EnumPopustType = popust
                     mod_CONFIGURATION.varConfig_TOUCH_GRUPE_ARTIKLI.varConfig_Touch_ARTIKLI_USE_AUTO_KOLICINA = zbroji
                 End Try
             End Sub)
        Assert.Equal(1, rows)
        Assert.Equal(2.4, cijena)
        Assert.Equal(2.0, kolicina)
        Assert.Equal(4.8, total)
        Assert.Equal(2.5, kolicinaPola)
    End Sub
End Class
