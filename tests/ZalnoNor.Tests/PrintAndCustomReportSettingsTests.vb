Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid

''' <summary>The program behind the licence for the print settings, touch look and Jallero reports of Servis:
''' SQL answers from data_settings and data_print (issuing places, turnover by payment types and taxes), this machine's
''' printers from the CUPS stand-in (stubs/Cups); a PC edition set in memory (the licence stays unregistered).</summary>
Public Class PrintSettingsProgram
    Inherits ZalnoNorProgram
    Implements IDisposable
    ''' <summary>
    ''' Held in a Shared field because it is set by StartCups while the arguments to MyBase.New are
    ''' still being evaluated, when no instance field can be assigned yet; Dispose reads it back to
    ''' shut it down.
    ''' </summary>
    Private Shared Cups As StandIn

    Public Sub New()
        ' StartCups runs as an argument expression, so the printer list and CUPS_SERVER are in
        ' place before the base constructor runs. It hands the two data folder names on unchanged.
        MyBase.New(StartCups("data_settings", "data_print"))
    End Sub

    ''' <summary>The CUPS stand-in with this machine's printers, named to libcups (through which Mono lists the installed
    ''' printers) before the program touches printing.</summary>
    Private Shared Function StartCups(ParamArray folders As String()) As String()
        ' The "{port} {data}" arguments are filled by StandIn; the Port and DataFolder it exposes
        ' are used on the next two lines.
        Cups = New StandIn("Cups.exe", "{port} {data}")
        ' Each line is "queue name|description". The file lists Ured_Laser first, yet the A4
        ' assertion expects "Racunovodstvo_A4,Ured_Laser", so the printer list dialog shows the
        ' names sorted, not in file order.
        File.WriteAllLines(Path.Combine(Cups.DataFolder, "printers.txt"), {"Ured_Laser|HP LaserJet (Ured)", "Racunovodstvo_A4|Brother A4 (Računovodstvo)"})
        Environment.SetEnvironmentVariable("CUPS_SERVER", "127.0.0.1:" & Cups.Port)
        Return folders
    End Function

    ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
    Protected Overrides Sub Licensed()
        ' Both the main and the work licence objects get the PC edition, so a check on either one
        ' sees the same program type.
        For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
            lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
        Next
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        ' The base is disposed first and Cups last, so whatever the base shuts down can still
        ' reach the print server while it does.
        MyBase.Dispose()
        Cups.Dispose()
    End Sub
End Class

''' <summary>
''' Servis > Podešavanja ispisa (A4 and order printers, company logo), touch look (top list, fonts) and the Jallero custom
''' reports, each from its tool of UserControl_ADMINISTRATOR behind the licence, against the SQL Server stand-in: a
''' setting changed is saved to its cnfg file, read again as the program's start reads it (mod_CONFIGURATION.Init_Config_*)
''' and shown when the tool opens again.
''' </summary>
Public Class PrintAndCustomReportSettingsTests
    Implements IClassFixture(Of PrintSettingsProgram)

    ''' <summary>
    ''' The fixture is one PrintSettingsProgram shared by every fact in this class, so configuration
    ''' globals changed by one fact stay changed for the next. That is why the order-printer facts
    ''' restore varConfig_PRINTER_NARUDZBE in Finally.
    ''' </summary>
    Private ReadOnly P As PrintSettingsProgram

    Public Sub New(p As PrintSettingsProgram)
        Me.P = p
    End Sub

    ''' <summary>
    ''' Forwards to the fixture. Each step is a handler for one form, listed in the order the forms
    ''' open, and the start action clicks a tool on UserControl_ADMINISTRATOR.
    ''' </summary>
    Private Sub RunJob(start As Action(Of UserControl_ADMINISTRATOR), ParamArray steps As Func(Of Form, Type)())
        P.RunJob(start, steps)
    End Sub

    Private Function Tool(name As String) As Action(Of UserControl_ADMINISTRATOR)
        ' Clicking the named toolbar tool opens that settings form, the same way the Servis menu
        ' does.
        Return Sub(a) a.UltraToolbarsManager.PerformToolClick(name)
    End Function

    Private Function Saved(file As String) As Object
        ' Reads the configuration file back from the program folder and deserializes it, so
        ' assertions see what was written to disk, not what is held in memory. The path is joined
        ' with "\" as the program itself builds it.
        Return mod_FILESYSTEM.modFile_GetObject_Deserialized(P.Dir & "\" & file)
    End Function

    ''' <summary>A pick on frm_Pub_LIST_SELECT_SMALL: the row whose column holds the value.</summary>
    Private Shared Function Pick(column As String, value As Object) As Func(Of Form, Type)
        ' Wrapped by OnForm so the handler runs only on a frm_Pub_LIST_SELECT_SMALL. The picks
        ' passed to RunJob answer the list dialogs in the order they open.
        Return ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                       Dim g = ZalnoNorProgram.Grid(f)
                                                                       ' Both sides are compared as strings, so an Integer
                                                                       ' such as 2 matches a cell holding 2 of any numeric
                                                                       ' type. First throws if no row matches, which fails
                                                                       ' the fact at this point.
                                                                       g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) Equals(CStr(r.Cells(column).Value), CStr(value)))
                                                                       ' sel_SortByRow is set along with ActiveRow. Setting
                                                                       ' DialogResult to OK then closes the modal list as
                                                                       ' accepted.
                                                                       f.sel_SortByRow = g.ActiveRow
                                                                       f.DialogResult = DialogResult.OK
                                                                   End Sub)
    End Function

    ''' <summary>
    ''' Found by reflection because CommonDialog's DialogForm type is non-public. The file and font
    ''' handlers return it as the form type they answer.
    ''' </summary>
    Private Shared ReadOnly DialogForm As Type = GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)

    Private Shared Function AllControls(c As Control) As IEnumerable(Of Control)
        ' Each child is followed by its own descendants (depth first), so controls nested in
        ' panels or group boxes are reached too.
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) {x}.Concat(AllControls(x)))
    End Function

    ''' <summary>Mono's open/save file dialog answered with a file name (its name box, its accept button).</summary>
    Private Shared Function FileChosen(file As String) As Func(Of Form, Type)
        Return Function(f)
                   ' When called with Nothing, the handler only reports which form type it
                   ' answers, which is DialogForm.
                   If f IsNot Nothing Then
                       ' Only a control whose exact type is ComboBox (subclasses are excluded)
                       ' with the editable DropDown style counts as the name box. The first such
                       ' control gets the full path.
                       AllControls(f).OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = file
                       DirectCast(f.AcceptButton, Button).PerformClick()
                   End If
                   ' The same type is returned whether or not a form was handled.
                   Return DialogForm
               End Function
    End Function

    ''' <summary>Mono's font dialog answered with a font (the dialog behind its form given it, then OK).</summary>
    Private Shared Function FontChosen(font As Font) As Func(Of Form, Type)
        Return Function(f)
                   If f IsNot Nothing Then
                       ' The form keeps its dialog in a non-public instance field. That field is
                       ' found by type (any field assignable to CommonDialog), not by name, and
                       ' the first match is cast to FontDialog on the next line.
                       Dim owner = DialogForm.GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).First(Function(x) GetType(CommonDialog).IsAssignableFrom(x.FieldType))
                       DirectCast(owner.GetValue(f), FontDialog).Font = font
                       ' The Font is set on the dialog before OK is given, so the caller's
                       ' FontDialog.Font holds it once ShowDialog returns OK.
                       f.DialogResult = DialogResult.OK
                   End If
                   Return DialogForm
               End Function
    End Function

    ' Servis > Podešavanja ispisa > A4 printer: one of this machine's printers (as the print server lists them) chosen is
    ' saved, read by the start and shown when the tool opens again. Printeri narudžbi: a printer added for the kitchen
    ' (its issuing place picked, the file interface) is saved when the list closes, read by the start, listed when the
    ' tool opens again, and its test print lands in the program's print file.
    <Fact>
    Public Sub A4_and_order_printers_set_saved_and_read_back()
        ' Filled inside the list handler and checked after RunJob returns.
        Dim listedA4 = ""
        RunJob(Tool("tool_ser_pod_ispisa_printer_racun_a4"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_RACUN_A4)(Sub(f)
                                                                                    f.UltraButton_SelectPrinter.PerformClick()
                                                                                    f.UltraButton_Cancel.PerformClick()
                                                                                End Sub),
               ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                       Dim g = ZalnoNorProgram.Grid(f)
                                                                       ' The names are captured in grid order and joined
                                                                       ' with commas, so the assertion below checks both
                                                                       ' the names and their order.
                                                                       listedA4 = String.Join(",", g.Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("Printer_name").Value)))
                                                                       g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("Printer_name").Value) = "Racunovodstvo_A4")
                                                                       f.sel_SortByRow = g.ActiveRow
                                                                       f.DialogResult = DialogResult.OK
                                                                   End Sub))
        Assert.Equal("Racunovodstvo_A4,Ured_Laser", listedA4)
        ' The file on disk holds the chosen printer, even though the form was closed with Cancel.
        Assert.Equal("Racunovodstvo_A4", CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Printer_A4), cls_settings_printer_a4).WinCurrentPRINTER_Name)
        ' The global is cleared before Init_Config_POS_printer_MAIN_A4 runs, so the value asserted
        ' next can only have come from the saved file, not from what was left in memory.
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_PRINTER_A4 = Nothing
                 mod_CONFIGURATION.Init_Config_POS_printer_MAIN_A4()
             End Sub)
        Assert.Equal("Racunovodstvo_A4", mod_CONFIGURATION.varConfig_PRINTER_A4.WinCurrentPRINTER_Name)
        Dim shownA4 = ""
        RunJob(Tool("tool_ser_pod_ispisa_printer_racun_a4"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_RACUN_A4)(Sub(f)
                                                                                    ' The label shows the printer read back by the form
                                                                                    ' when it opens again.
                                                                                    shownA4 = f.lbl_naziv_printera.Text
                                                                                    f.UltraButton_Cancel.PerformClick()
                                                                                End Sub))
        Assert.Equal("Racunovodstvo_A4", shownA4)
        RunJob(Tool("tool_ser_pod_ispisa_printer_narudzba"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_List)(Sub(f)
                                                                                             f.UltraButton_DODAJ_PRINTER.PerformClick()
                                                                                             f.UltraButton_Cancel.PerformClick()
                                                                                         End Sub),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item)(Sub(f)
                                                                                             ' The steps follow the order the forms open: the
                                                                                             ' list's Add button opens the item form, and its
                                                                                             ' issuing-place button opens the list answered by
                                                                                             ' Pick("mi_id_pk", 2).
                                                                                             f.UltraButton_Select_MjIzdavanja.PerformClick()
                                                                                             ' Setting the interface box to str_DATOTEKA gives
                                                                                             ' the FILE interface, as the PrinterInfoArrayList
                                                                                             ' assertion below confirms.
                                                                                             f.txt_sucelje.Text = str_DATOTEKA
                                                                                             f.UltraButton_OK.PerformClick()
                                                                                         End Sub),
               Pick("mi_id_pk", 2))
        ' The list was saved even though it was closed with Cancel. The row lookup uses Single, so
        ' exactly one printer must be listed.
        Dim file = CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Printer_Narudzbe), cls_settings_printer_pos_narudzba)
        Dim row = file.PrintersList.Rows.Cast(Of DataRow).Single()
        Assert.Equal(2, CInt(row("MjIzdavanja_ID")))
        Assert.Equal("KUHINJA", CStr(row("MjIzdavanja_Name")))
        ' PosIndex links the row to its settings in PrinterInfoArrayList. The check reads the
        ' settings at that index, not at a fixed position.
        Assert.Equal(Enum_PrintInterface.FILE, CType(file.PrinterInfoArrayList(CInt(row("PosIndex"))), cls_settings_printer_pos_racun).CurrentPRINTER_INTERFACE)
        ' The same clear-then-Init order as for A4 ensures KUHINJA is read from the file.
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = Nothing
                 mod_CONFIGURATION.Init_Config_POS_printer_NARUDZBA()
             End Sub)
        Assert.Equal("KUHINJA", CStr(mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE.PrintersList.Rows(0)("MjIzdavanja_Name")))

        ' The file interface writes test prints to log\bcprint.txt under the program folder.
        Dim printFile = Path.Combine(P.Dir, "log", "bcprint.txt")
        Dim listed = ""
        RunJob(Tool("tool_ser_pod_ispisa_printer_narudzba"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_List)(Sub(f)
                                                                                             listed = String.Join(",", ZalnoNorProgram.Grid(f).Rows.Cast(Of UltraGridRow).Select(Function(r) CStr(r.Cells("MjIzdavanja_Name").Value)))
                                                                                             f.UltraButton_TEST_TISAK.PerformClick()
                                                                                             f.UltraButton_Cancel.PerformClick()
                                                                                         End Sub))
        Assert.Equal("KUHINJA", listed)
        ' The collected program messages are joined into the failure text, so a missing file shows
        ' what the program reported instead.
        Assert.True(IO.File.Exists(printFile), "print file: " & String.Join(" | ", P.Messages))
        ' The print file must contain the str_PRINT_DATOTEKA text.
        Assert.Contains(mod_LANGUAGE.str_PRINT_DATOTEKA, IO.File.ReadAllText(printFile))
    End Sub

    ' Printeri narudžbi: with ŠANK's printer set, KUHINJA's added and ŠANK's deleted (the question answered): the one left
    ' is saved at position 0, where its own settings are.
    <Fact>
    Public Sub Order_printer_deleted_leaves_the_next_at_its_own_position()
        ' The shared global is kept so Finally can put it back for the other facts in this
        ' fixture.
        Dim before = mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE
        Dim printers As New cls_settings_printer_pos_narudzba()
        ' ŠANK goes in first, so its row and its settings are at position 0 before the form opens.
        printers.Printer_Add(1, "ŠANK", mod_CONFIGURATION.Init_Config_Default_PrintInfoObj())
        mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = printers
        Try
            RunJob(Tool("tool_ser_pod_ispisa_printer_narudzba"),
                   ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_List)(Sub(f)
                                                                                                 f.UltraButton_DODAJ_PRINTER.PerformClick()
                                                                                                 ' After Add, KUHINJA is the second row and its
                                                                                                 ' settings are at position 1. Row 0 (ŠANK) is made
                                                                                                 ' active and deleted, so the settings that remain
                                                                                                 ' must move from position 1 to 0.
                                                                                                 ZalnoNorProgram.Grid(f).ActiveRow = ZalnoNorProgram.Grid(f).Rows(0)
                                                                                                 f.UltraButton_BRISI_PRINTER.PerformClick()
                                                                                                 f.UltraButton_Cancel.PerformClick()
                                                                                             End Sub),
                   ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item)(Sub(f)
                                                                                                 f.UltraButton_Select_MjIzdavanja.PerformClick()
                                                                                                 f.txt_sucelje.Text = str_DATOTEKA
                                                                                                 f.UltraButton_OK.PerformClick()
                                                                                             End Sub),
                   Pick("mi_id_pk", 2))
            Dim file = CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Printer_Narudzbe), cls_settings_printer_pos_narudzba)
            Dim row = file.PrintersList.Rows.Cast(Of DataRow).Single()
            Assert.Equal("KUHINJA", CStr(row("MjIzdavanja_Name")))
            ' Example: before the delete, ŠANK had PosIndex 0 and KUHINJA had 1. After it, the one
            ' remaining row must say 0, and PrinterInfoArrayList(0) must hold KUHINJA's FILE
            ' settings, not ŠANK's defaults.
            Assert.Equal(0, CInt(row("PosIndex")))
            Assert.Equal(Enum_PrintInterface.FILE, CType(file.PrinterInfoArrayList(0), cls_settings_printer_pos_racun).CurrentPRINTER_INTERFACE)
        Finally
            ' Restored even when an assertion fails, because the fixture's globals are shared.
            mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = before
        End Try
    End Sub

    ' Printeri narudžbi: a serial printer edited without picking its model again (only its port changed) is saved with
    ' the new port and keeps its model's control codes and widths.
    <Fact>
    Public Sub Order_printer_edited_keeps_its_models_codes()
        Dim before = mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE
        ' The model fields, control source and character width below are set by hand. They are
        ' what the edit must carry through when no model is picked again.
        Dim com = mod_CONFIGURATION.Init_Config_Default_PrintInfoObj()
        com.CurrentPRINTER_INTERFACE = Enum_PrintInterface.COM
        com.CurrentPRINTER_ID = 3
        com.CurrentPRINTER_NAME = "EPSON TM-T20"
        com.CurrentPRINTER_PORT = 1
        com.CurrentPRINTER_PORT_SPEED = 9600
        com.PrintSettingsObj.CONTROL_SOURCE_Rezac = "29,86,66,0"
        com.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER = 42
        Dim printers As New cls_settings_printer_pos_narudzba()
        printers.Printer_Add(2, "KUHINJA", com)
        mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = printers
        Try
            RunJob(Tool("tool_ser_pod_ispisa_printer_narudzba"),
                   ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_List)(Sub(f)
                                                                                                 ZalnoNorProgram.Grid(f).ActiveRow = ZalnoNorProgram.Grid(f).Rows(0)
                                                                                                 ' Edit opens the item form for the active row, row
                                                                                                 ' 0, which holds the single KUHINJA printer.
                                                                                                 f.UltraButton_IZMJENI_PRINTER.PerformClick()
                                                                                                 f.UltraButton_Cancel.PerformClick()
                                                                                             End Sub),
                   ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item)(Sub(f)
                                                                                                 ' Only the port box changes, from 1 to 2. Nothing
                                                                                                 ' else on the form is touched before OK.
                                                                                                 f.txt_port_nr.Text = "2"
                                                                                                 f.UltraButton_OK.PerformClick()
                                                                                             End Sub))
            Dim file = CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_Printer_Narudzbe), cls_settings_printer_pos_narudzba)
            Dim edited = CType(file.PrinterInfoArrayList(0), cls_settings_printer_pos_racun)
            ' The port is the only saved value that should differ. The two assertions after it
            ' prove that the model's codes and width of 42 were not reset.
            Assert.Equal(2, edited.CurrentPRINTER_PORT)
            Assert.Equal("29,86,66,0", edited.PrintSettingsObj.CONTROL_SOURCE_Rezac)
            Assert.Equal(42, edited.PrintSettingsObj.var_ChNr_NORMAL_TOTALNUMBER)
        Finally
            mod_CONFIGURATION.varConfig_PRINTER_NARUDZBE = before
        End Try
    End Sub

    ' Servis > Podešavanja ispisa > Logo tvrtke: a JPEG chosen on the open dialog is the print logo, saved to its cnfg
    ' file, read by the start and shown when the tool opens again; deleted (the question answered), the default is back
    ' and the file gone.
    <Fact>
    Public Sub Company_logo_chosen_saved_read_back_and_deleted()
        ' A 64×20 JPEG is written into the program folder. Its size is the marker used later to
        ' recognise it as the logo.
        Dim jpg = Path.Combine(P.Dir, "logo_tvrtke.jpg")
        Using bmp As New Bitmap(64, 20)
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.DarkRed)
            End Using
            bmp.Save(jpg, Imaging.ImageFormat.Jpeg)
        End Using
        ' The configuration file for the logo. It must exist after Browse and be gone after
        ' Delete.
        Dim logoFile = P.Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_company_logo
        RunJob(Tool("tool_ser_pod_ispisa_logo_tvrtke"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_LOGO)(Sub(f)
                                                                        ' Browse opens the file dialog, which FileChosen
                                                                        ' answers with the JPEG's path before Cancel closes
                                                                        ' the logo form.
                                                                        f.UltraButton_Browse_Logo.PerformClick()
                                                                        f.UltraButton_Cancel.PerformClick()
                                                                    End Sub),
               FileChosen(jpg))
        Assert.True(IO.File.Exists(logoFile), "logo file")
        ' The default-logo flag turns False as soon as a logo is chosen, before any reload.
        Assert.False(mod_CONFIGURATION.varConfig_COMP_LOGO_DEFAULT)
        P.Do(Sub(m)
                 ' Clearing the bitmap before Init_Config_PRINT_IMAGES means the 64×20 size
                 ' asserted next comes from the saved file.
                 mod_CONFIGURATION.varConfig_COMP_LOGO_BMP = Nothing
                 mod_CONFIGURATION.Init_Config_PRINT_IMAGES()
             End Sub)
        Assert.Equal(New Size(64, 20), mod_CONFIGURATION.varConfig_COMP_LOGO_BMP.Size)
        Assert.False(mod_CONFIGURATION.varConfig_COMP_LOGO_DEFAULT)

        Dim shown As Size
        RunJob(Tool("tool_ser_pod_ispisa_logo_tvrtke"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Ispis_LOGO)(Sub(f)
                                                                        ' The size is read from the picture box as the form
                                                                        ' shows it when it opens again, before Delete
                                                                        ' removes it.
                                                                        shown = f.picbox_logo.Image.Size
                                                                        f.UltraButton_Delete_Logo.PerformClick()
                                                                        f.UltraButton_Cancel.PerformClick()
                                                                    End Sub))
        Assert.Equal(New Size(64, 20), shown)
        ' The delete question is the only message the program shows in this fact.
        Assert.Equal({str_Podes_FrmLogo_MsgBox_AskDelete}, P.Messages)
        Assert.False(IO.File.Exists(logoFile))
        Assert.True(mod_CONFIGURATION.varConfig_COMP_LOGO_DEFAULT)
    End Sub

    ' Servis > Touch grupe > Top lista, Fontovi (standardni prikaz): the top list switched on with 40 articles ordered by
    ' price, and a font of one article matrix chosen on the font dialog, are saved, read by the start, and shown when the
    ' tools open again; the touch screens' tables then ask for that many top articles.
    <Fact>
    Public Sub Touch_top_list_and_article_fonts_saved_and_read_back()
        ' Izmjena is clicked first; the other buttons come after it. The two picks answer the
        ' count list and then the order list, in the order their buttons are clicked.
        RunJob(Tool("tool_ser_pod_touch_grupe_artikli_top"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_TopLista)(Sub(f)
                                                                                               f.UltraButton_Izmjena.PerformClick()
                                                                                               f.UltraButton_Use_DA.PerformClick()
                                                                                               f.UltraButton_Select_BrArtikala.PerformClick()
                                                                                               f.UltraButton_Select_Redoslijed.PerformClick()
                                                                                               f.UltraButton_OK.PerformClick()
                                                                                               f.UltraButton_Cancel.PerformClick()
                                                                                           End Sub),
               Pick("BrArt_Number", 40), Pick("RedoslijedIndex", 3))
        Dim top = CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_TopArtikliTouchGroup), cls_settings_touch_grupe_top_lista)
        Assert.True(top.Use_TopArtikliTouchGroup)
        Assert.Equal(40, top.Broj_Artikala)
        Assert.Equal(3, top.Redoslijed_Index)

        Dim font As New Font(FontFamily.GenericSansSerif, 14, FontStyle.Bold)
        ' The font grid row is found by its Index cell. The row with 5003 is the one the
        ' assertions tie to the Articlematrix_06_X_03 fields.
        Dim fontRow = Function(g As UltraGrid) g.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("Index").Value) = 5003)
        RunJob(Tool("tool_ser_pod_touch_grupe_artikli_font_1"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_Fonts)(Sub(f)
                                                                                            Dim g = ZalnoNorProgram.Grid(f)
                                                                                            g.ActiveRow = fontRow(g)
                                                                                            f.UltraButton_Izmjena.PerformClick()
                                                                                            f.UltraButton_Cancel.PerformClick()
                                                                                        End Sub),
               FontChosen(font))
        Dim fonts = CType(Saved(mod_CONFIGURATION.str_CONFIG_FILE_NAME_TouchScreenArtikliFont_View_Standard), cls_settings_touch_grupe_artikli_fonts_standard)
        Assert.Equal(font.Name, fonts.Articlematrix_06_X_03_FontName)
        Assert.Equal(14, fonts.Articlematrix_06_X_03_FontSize)
        Assert.True(fonts.Articlematrix_06_X_03_FontBold)

        ' Both globals are cleared before their Init calls, so the values asserted next come from
        ' the two saved files.
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_TOP_ARTIKLI_TOUCH_GROUP = Nothing
                 mod_CONFIGURATION.varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD = Nothing
                 mod_CONFIGURATION.Init_Config_TOP_ARTIKLI_TOUCH_GROUP()
                 mod_CONFIGURATION.Init_Config_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD()
             End Sub)
        Assert.Equal(40, mod_CONFIGURATION.varConfig_TOP_ARTIKLI_TOUCH_GROUP.Broj_Artikala)
        ' The waiters' working tables (as the program loads them for the touch screens) ask for the top list's 40 articles.
        P.Do(Sub(m) mod_KONOBAR.modKonobar_INIT_ALL_WORKING_TABLES())
        ' The query log must show the top-list procedure called with @topNr=40, the count chosen
        ' above.
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC Izvjesca_Get_TOP_LISTA_ARTIKALA @topNr=40"))
        Dim topTable = mod_KONOBAR.var_TouchArtikliObj.FullList_DSet.Tables(0)
        ' The answer for that call yields a single article row, which the touch article table
        ' holds.
        Assert.Equal("Mineralna voda", CStr(topTable.Rows.Cast(Of DataRow).Single()("ar_naziv")))
        Assert.Equal(14, mod_CONFIGURATION.varConfig_TOUCH_SCREEN_ARTIKLI_FONT_VIEW_STANDARD.Articlematrix_06_X_03_FontSize)
        Dim shownCount = "", shownOrder = "", shownFont = ""
        RunJob(Tool("tool_ser_pod_touch_grupe_artikli_top"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_TopLista)(Sub(f)
                                                                                               shownCount = f.lbl_broj_artikala.Text
                                                                                               shownOrder = f.lbl_redoslijed.Text
                                                                                               f.UltraButton_Cancel.PerformClick()
                                                                                           End Sub))
        RunJob(Tool("tool_ser_pod_touch_grupe_artikli_font_1"),
               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_Fonts)(Sub(f)
                                                                                            ' The grid's FontName and FontSize cells are joined
                                                                                            ' with a space to compare against the chosen font's
                                                                                            ' name and "14".
                                                                                            shownFont = CStr(fontRow(ZalnoNorProgram.Grid(f)).Cells("FontName").Value) & " " & CStr(fontRow(ZalnoNorProgram.Grid(f)).Cells("FontSize").Value)
                                                                                            f.UltraButton_Cancel.PerformClick()
                                                                                        End Sub))
        Assert.Equal("40", shownCount)
        Assert.Equal(str_SortBy_CIJENA, shownOrder)
        Assert.Equal(font.Name & " 14", shownFont)
    End Sub

    ' Servis > Vanjski sustavi > Jallero: the day's turnover by payment types and taxes read from its procedure for the
    ' day and the period; the payments of one type at one VAT rate merged (cards: 62.50 and 64.00 with 1.50 consumption
    ' tax, which the merged row keeps), totals shown, and the tax view saved to Excel on the file chosen.
    <Fact>
    Public Sub Jallero_turnover_by_payments_and_taxes_to_excel()
        ' The Excel file goes into the program folder under the name typed into the save dialog by
        ' FileChosen.
        Dim xls = Path.Combine(P.Dir, "jallero_porezi.xls")
        Dim rows As New List(Of String)
        Dim total = "", payments = 0
        RunJob(Tool("tool_ser_pod_ext_sustavi_calvatec"),
               ZalnoNorProgram.OnForm(Of Frm_Custom_Jallero_MAIN)(Sub(f)
                                                                     f.btn_DNEVNI_PROMETI_PLACANJA_POREZI.PerformClick()
                                                                     f.UltraButton_Cancel.PerformClick()
                                                                 End Sub),
               ZalnoNorProgram.OnForm(Of frm_Pub_SELECT_PERIOD)(Sub(f)
                                                                    ' Start and end are set to the same day, so the
                                                                    ' report covers one day.
                                                                    f.UltraCalendar_Start.CalendarInfo.ActiveDay = f.UltraCalendar_Start.CalendarInfo.GetDay(New Date(2026, 3, 2))
                                                                    f.UltraCalendar_End.CalendarInfo.ActiveDay = f.UltraCalendar_End.CalendarInfo.GetDay(New Date(2026, 3, 2))
                                                                    f.UltraButton_OK.PerformClick()
                                                                End Sub),
               ZalnoNorProgram.OnForm(Of Frm_Custom_Jallero_DNEVNI_PROMETI_PLACANJA_POREZI)(Sub(f)
                                                                                               ' Controls.Find searches nested controls, and the
                                                                                               ' first match is used. Each row is flattened to
                                                                                               ' "payment VAT% base VAT consumption-tax total" for
                                                                                               ' the sorted comparison below.
                                                                                               For Each r As UltraGridRow In CType(f.Controls.Find("UltraGrid_Main", True)(0), UltraGrid).Rows
                                                                                                   rows.Add(CStr(r.Cells("PLACANJE_NAME").Value) & " " & CDbl(r.Cells("Porez_PDV_Postotak").Value) & " " & CDbl(r.Cells("Porez_Osnovica").Value) & " " & CDbl(r.Cells("Porez_PDV").Value) & " " & CDbl(r.Cells("Porez_PNP").Value) & " " & CDbl(r.Cells("Porez_Ukupno").Value))
                                                                                               Next
                                                                                               payments = CType(f.Controls.Find("UltraGrid_Main2", True)(0), UltraGrid).Rows.Count
                                                                                               total = f.lbl_total.Text
                                                                                               f.btn_EXCEL_1.PerformClick()
                                                                                               f.UltraButton_Cancel.PerformClick()
                                                                                           End Sub),
               FileChosen(xls))
        ' The procedure name ends with a space in the filter, so only calls to exactly that
        ' procedure are counted. One call is for the day and one for the period.
        Dim calls = P.Log().Where(Function(l) l.StartsWith("EXEC Izvjesca_Get_FINANCIJSKO ")).ToList()
        Assert.Equal(2, calls.Count)
        Assert.All(calls, Sub(c) Assert.Contains("@use_po_vrstama_placanja=1", c))
        ' Rows are sorted so grid order does not matter, and commas become dots so the decimal
        ' separator of the culture does not matter. Kartice's 62.50 and 64.00 merge into one row:
        ' base 100 + VAT 25 + consumption tax 1.5 = 126.5.
        Assert.Equal({"Gotovina 25 100 25 0 125", "Kartice 25 100 25 1.5 126.5"}, rows.OrderBy(Function(x) x).Select(Function(x) x.Replace(",", ".")).ToArray())
        Assert.Equal(2, payments)
        ' The total 125 + 126.5 = 251.5 is formatted with the same pattern and the current
        ' culture, so the expected text matches the label's separators.
        Assert.Equal((251.5).ToString("####,##0.00"), total)
        Assert.True(IO.File.Exists(xls), "xls: " & String.Join(" | ", P.Messages))
        ' The program must report the saved path in a message.
        Assert.Contains(P.Messages, Function(m) m.Contains(xls))
        ' The file is opened as a ZIP archive, so the saved workbook must be a ZIP package with at
        ' least one entry, whatever its .xls extension says.
        Using zip = IO.Compression.ZipFile.OpenRead(xls)
            Assert.NotEmpty(zip.Entries)
        End Using
    End Sub

End Class
