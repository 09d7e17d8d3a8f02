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
        Dim lic = mod_CONFIGURATION.Init_Config_Default_LICENCE()
        lic.var_PROGRAM_TYPE_ENUM = Edition
        lic.var_PROGRAM_USE_TABLES = True
        mod_FILESYSTEM.modFile_SaveObject_Serialized(lic, programFolder & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Licence)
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
    Private Shared Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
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

    ' Typing a quantity on a bill item (PC): the activated quantity cell enters edit mode (the code's
    ' action 44, then the cell's own Activation made AllowEdit), 2 typed and committed recalculates
    ' the item (1.80 -> 3.60) and the bill total.
    <Fact>
    Public Sub Quantity_typed_into_the_bill_grid_recalculates_the_item()
        Dim inEdit, editable As Boolean
        Dim kolicina, iznos, total As Double
        P.Do(Sub(m)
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
