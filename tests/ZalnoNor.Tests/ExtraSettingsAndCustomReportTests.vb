Imports System.Diagnostics
Imports Infragistics.Win.UltraWinGrid

''' <summary>The program behind the licence for the Jallero custom reports and the extra settings tools of Servis:
''' SQL answers from data_settings, data_print and data_extra; a PC edition set in memory (the licence stays
''' unregistered).</summary>
Public Class ExtraSettingsProgram
    Inherits ZalnoNorProgram

    Public Sub New()
        MyBase.New("data_settings", "data_print", "data_extra")
    End Sub

    ' The licence stays unregistered; its features are set in memory, as a registered copy has them.
    Protected Overrides Sub Licensed()
        For Each lic In {mod_CONFIGURATION.varConfig_LICENCE_MAIN, mod_CONFIGURATION.varConfig_LICENCE_WORK}
            lic.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC
        Next
    End Sub
End Class

''' <summary>
''' Servis > Vanjski sustavi > Jallero (the custom reports on raw materials and sold articles) and the extra settings
''' tools (automatic tasks, filtered articles at payment), each from its tool of UserControl_ADMINISTRATOR behind the
''' licence, against the SQL Server stand-in; Sistemske postavke > Osnovno, which ends the program, in a child run.
''' </summary>
Public Class ExtraSettingsAndCustomReportTests
    Implements IClassFixture(Of ExtraSettingsProgram)

    Private ReadOnly P As ExtraSettingsProgram

    Public Sub New(p As ExtraSettingsProgram)
        Me.P = p
    End Sub

    Private Shared Function Tool(name As String) As Action(Of UserControl_ADMINISTRATOR)
        Return Sub(a) a.UltraToolbarsManager.PerformToolClick(name)
    End Function

    Private Shared Function Report(click As Action(Of Frm_Custom_Jallero_MAIN)) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of Frm_Custom_Jallero_MAIN)(Sub(f)
                                                                     click(f)
                                                                     f.UltraButton_Cancel.PerformClick()
                                                                 End Sub)
    End Function

    Friend Shared Function Keypad(digits As String) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(Of frm_Input_NUMBER)(Sub(f)
                                                               f.txt_value.Text = digits
                                                               f.btn_OK.PerformClick()
                                                           End Sub)
    End Function

    ''' <summary>The grid's rows as "column=value" texts of the columns asked for.</summary>
    Private Shared Function Rows(g As UltraGrid, ParamArray columns As String()) As String()
        Return g.Rows.Cast(Of UltraGridRow).Select(Function(r) String.Join(" ", columns.Select(Function(c) CStr(If(IsDBNull(r.Cells(c).Value), "-", r.Cells(c).Value))))).ToArray()
    End Function

    ' Servis > Vanjski sustavi > Jallero: the raw-material card of one material for March (a receipt in the period, one
    ' before it, a bill's use) saved to Excel; purchase and usage of the materials chosen; usage by payment types (with the
    ' write-offs) and its total; the articles sold with their margin over the purchase price of their normatives.
    <Fact>
    Public Sub Jallero_raw_material_and_sold_article_reports()
        Dim d1 = New Date(2026, 3, 1), d2 = New Date(2026, 3, 31)
        Dim xls = Path.Combine(P.Dir, "kartica_sirovine.xls")
        Dim card As String() = Nothing, bought = ""
        P.RunJob(Tool("tool_ser_pod_ext_sustavi_calvatec"),
                 Report(Sub(f) f.btn_KARTICA_SIROVINE.PerformClick()),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_MEDIUM)(Sub(f)
                                                                          Dim g = ZalnoNorProgram.Grid(f)
                                                                          g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("si_id_pk").Value) = 7)
                                                                          f.sel_Row = g.ActiveRow
                                                                          f.DialogResult = DialogResult.OK
                                                                      End Sub),
                 ZalnoNorProgram.Period(d1, d2),
                 ZalnoNorProgram.OnForm(Of Frm_Custom_Jallero_KARTICA_SIROVINE)(Sub(f)
                                                                                   card = Rows(ZalnoNorProgram.Grid(f), "Broj_Dokumenta", "Kolicina_ulaz", "Kolicina_izlaz")
                                                                                   bought = f.lbl_Uk_nab_kolicina_JMJ.Text
                                                                                   f.UltraButton_Tisak.PerformClick()
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub),
                 ZalnoNorProgram.SaveAs(xls))
        Assert.Contains(P.Log(), Function(l) l.StartsWith("EXEC xxx_Custom_CALVATEC_Skladiste_Get_SIROVINA_INFO @si_id_pk=7, @dateEnd=2026-03-31"))
        Assert.Equal({"3/2026 10 -", "41/PP1/1 - 1.5"}, card)
        Assert.Equal((10.0).ToString("###,##0.000"), bought)
        Assert.True(File.Exists(xls), "xls: " & String.Join(" | ", P.Messages))
        Using zip = IO.Compression.ZipFile.OpenRead(xls)
            Assert.NotEmpty(zip.Entries)
        End Using

        Dim purchase As String() = Nothing
        P.RunJob(Tool("tool_ser_pod_ext_sustavi_calvatec"),
                 Report(Sub(f) f.btn_NABAVA_UTROSAK_SIROVINE.PerformClick()),
                 ZalnoNorProgram.Period(d1, d2),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_MULTISELECT)(Sub(f)
                                                                               f.UltraButton_OznaciSve.PerformClick()
                                                                               f.UltraButton_OK.PerformClick()
                                                                           End Sub),
                 ZalnoNorProgram.OnForm(Of Frm_Custom_Jallero_NABAVA_UTROSAK_SIROVINE)(Sub(f)
                                                                                          purchase = {f.lbl_uk_fin_vrijednost_nabave.Text, f.lbl_uk_utrosena_fin_vrijednost.Text, CStr(ZalnoNorProgram.Grid(f).Rows.Count)}
                                                                                          f.UltraButton_Cancel.PerformClick()
                                                                                      End Sub))
        Assert.Equal({(25.0).ToString("####,##0.00"), (5.0).ToString("####,##0.00"), "2"}, purchase)

        Dim usage As String() = Nothing, usageTotal = ""
        P.RunJob(Tool("tool_ser_pod_ext_sustavi_calvatec"),
                 Report(Sub(f) f.btn_UTROSAK_SIROVINE.PerformClick()),
                 ZalnoNorProgram.Period(d1, d2),
                 ZalnoNorProgram.OnForm(Of Frm_Custom_Jallero_UTROSAK_SIROVINE)(Sub(f)
                                                                                   usage = Rows(ZalnoNorProgram.Grid(f), "si_ime", "np_name", "KOLICINA", "Ukupno_VPC")
                                                                                   usageTotal = f.lbl_TOTAL.Text
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub))
        Assert.Equal({"Kava Arabica 1 kg Gotovina 1.5 3.75", "Kava Arabica 1 kg OTPIS 0.5 1.25"}, usage.Select(Function(x) x.Replace(",", ".")).ToArray())
        Assert.Equal((5.0).ToString("####,##0.00"), usageTotal)

        Dim sold As String() = Nothing, soldTotal = ""
        P.RunJob(Tool("tool_ser_pod_ext_sustavi_calvatec"),
                 Report(Sub(f) f.btn_PRODANI_ARTIKLI_RUC.PerformClick()),
                 ZalnoNorProgram.Period(d1, d2),
                 ZalnoNorProgram.OnForm(Of Frm_Custom_Jallero_PRODANI_ARTIKLI_RUC)(Sub(f)
                                                                                      sold = Rows(ZalnoNorProgram.Grid(f), "ar_naziv", "Cijena_VPC", "ProsNab_VPC", "Marza", "RUC", "RUC_percent")
                                                                                      soldTotal = f.lbl_TOTAL.Text
                                                                                      f.UltraButton_Cancel.PerformClick()
                                                                                  End Sub))
        Assert.Equal({"Mineralna voda 1.6 0 1.6 16 -", "Kroasan 1.2 0.5 0.7 2.8 140"}, sold.Select(Function(x) x.Replace(",", ".")).ToArray())
        Assert.Equal((26.0).ToString("####,##0.00"), soldTotal)
    End Sub

    ' Jallero's raw-material card from 5 March, the day of the bill using 1.5 kg: it opens with the stock before that day
    ' (the receipts of February and 2 March, 14 kg), and the bill counts in the period only, closing at 12.5 kg.
    <Fact>
    Public Sub Jallero_raw_material_card_from_a_bill_day_opens_before_it()
        Dim shown As String() = Nothing
        P.RunJob(Tool("tool_ser_pod_ext_sustavi_calvatec"),
                 Report(Sub(f) f.btn_KARTICA_SIROVINE.PerformClick()),
                 ZalnoNorProgram.Pick(Of frm_Pub_LIST_SELECT_MEDIUM)("si_id_pk", "7"),
                 ZalnoNorProgram.Period(New Date(2026, 3, 5), New Date(2026, 3, 31)),
                 ZalnoNorProgram.OnForm(Of Frm_Custom_Jallero_KARTICA_SIROVINE)(Sub(f)
                                                                                   shown = {f.lbl_poc_stanje_skladista.Text, f.lbl_Uk_utrosena_kolicina_JMJ.Text, f.lbl_zav_stanje_skladista.Text}
                                                                                   f.UltraButton_Cancel.PerformClick()
                                                                               End Sub))
        Assert.Equal({14.0, 1.5, 12.5}.Select(Function(x) x.ToString("###,##0.000")).ToArray(), shown)
    End Sub

    ' Servis > Podešavanja > Dodatno > Automatski zadaci: the task files of tasks\ listed with their state and one shown in
    ' detail; the start's task check runs the due SQL task on the database (confirmed), and the file then says it is done.
    ' Filtrirani artikli (plaćanje / zaključak): switched on for the card payment with codes 100 to 199, saved when the
    ' tool closes, read by the start, and shown when it opens again.
    <Fact>
    Public Sub Auto_tasks_and_filtered_articles_at_payment()
        Dim tasks = Path.Combine(P.Dir, "tasks")
        File.WriteAllText(Path.Combine(tasks, "a_cijena.txt"), "Task_Name = Nova cijena vode" & vbCrLf & "Task_Type = SQL skripta" & vbCrLf & "Planned_Time = 01.03.2026" & vbCrLf & "Execution_Time = " & vbCrLf & "Finished = False" & vbCrLf & vbCrLf & "<body>" & vbCrLf & "UPDATE ARTIKLI SET ar_cijena = 2.20 WHERE ar_id_pk = 1" & vbCrLf)
        File.WriteAllText(Path.Combine(tasks, "b_prazan.txt"), "Task_Name = Bez tijela" & vbCrLf)
        Dim listed As String() = Nothing, detail = ""
        Dim openList = Sub(details As Boolean)
                           Dim steps As New List(Of Func(Of Form, Type)) From {
                               ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_AUTO_TASK_List)(Sub(f)
                                                                                                Dim g = ZalnoNorProgram.Grid(f)
                                                                                                listed = Rows(g, "main_full_file_name", "v_Finished", "p_Task_OK")
                                                                                                g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CStr(r.Cells("main_full_file_name").Value) = "a_cijena.txt")
                                                                                                If details Then f.UltraButton_DETALJI.PerformClick()
                                                                                                f.UltraButton_Cancel.PerformClick()
                                                                                            End Sub)}
                           If details Then steps.Add(ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_AUTO_TASK_Item)(Sub(f)
                                                                                                                      detail = f.lbl_naziv.Text
                                                                                                                      f.UltraButton_Cancel.PerformClick()
                                                                                                                  End Sub))
                           P.RunJob(Tool("tool_ser_pod_dod_auto_tasks"), steps.ToArray())
                       End Sub
        openList(True)
        Assert.Equal({"a_cijena.txt False True", "b_prazan.txt False False"}, listed.OrderBy(Function(x) x).ToArray())
        Assert.Equal("Nova cijena vode", detail)
        P.RunJob(Sub(a) mod_TASK.mod_tasks_PROVJERA_ZADATAKA(),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_AUTO_TASK_Execute)(Sub(f) f.UltraButton_Pokreni.PerformClick()))
        Assert.Equal({str_frmTaskExecution_MsgBox_DONE_OK}, P.Messages)
        Assert.Contains(P.Log(), Function(l) l.StartsWith("UPDATE ARTIKLI SET ar_cijena = 2.20 WHERE ar_id_pk = 1"))
        Assert.Contains("ROW 1|1|Mineralna voda|2.20|1", File.ReadAllLines(Path.Combine(P.Sql.DataFolder, "ARTIKLI.txt")))
        Assert.Contains("Finished = True", File.ReadAllText(Path.Combine(tasks, "a_cijena.txt")))
        openList(False)
        Assert.Equal({"a_cijena.txt True True", "b_prazan.txt False False"}, listed.OrderBy(Function(x) x).ToArray())

        P.RunJob(Tool("tool_ser_pod_dod_filtrirani_artikli_plac_zak"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI_PLACANJE_ZAKLJUCAK)(Sub(f)
                                                                                                         f.UltraButton_Ukljuci_Iskljuci.PerformClick()
                                                                                                         f.UltraButton_Pocetna_sifra.PerformClick()
                                                                                                         f.UltraButton_Zavrsna_sifra.PerformClick()
                                                                                                         f.Close()
                                                                                                     End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Pub_LIST_SELECT_SMALL)(Sub(f)
                                                                         Dim g = ZalnoNorProgram.Grid(f)
                                                                         g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("np_id_pk").Value) = 2)
                                                                         f.sel_SortByRow = g.ActiveRow
                                                                         f.DialogResult = DialogResult.OK
                                                                     End Sub),
                 Keypad("100"), Keypad("199"))
        Dim saved = CType(mod_FILESYSTEM.modFile_GetObject_Deserialized(P.Dir & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_ListaArtikalaFilter_Placanje_Zakljucak), cls_settings_filtrirani_artikli_placanje_zakljucak)
        Assert.Equal({"True", "2", "Kartice", "100", "199"}, {CStr(saved.v_UKLJUCENO), CStr(saved.v_Placanje_ID), saved.v_Placanje_Name, CStr(saved.v_Sifra_POCETNA), CStr(saved.v_Sifra_ZAVRSNA)})
        P.Do(Sub(m)
                 mod_CONFIGURATION.varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK = Nothing
                 mod_CONFIGURATION.Init_Config_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK()
             End Sub)
        Assert.Equal(199, mod_CONFIGURATION.varConfig_LISTA_ARTIKALA_FILTER_PLACANJE_ZAKLJUCAK.v_Sifra_ZAVRSNA)
        Dim shown = ""
        P.RunJob(Tool("tool_ser_pod_dod_filtrirani_artikli_plac_zak"),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI_PLACANJE_ZAKLJUCAK)(Sub(f)
                                                                                                         shown = f.lbl_Opcija_filtriranih_artikala.Text & " " & f.lbl_pocetna_sifra_artikla.Text & "-" & f.lbl_zavrsna_sifra_artikla.Text
                                                                                                         f.Close()
                                                                                                     End Sub))
        Assert.Equal("Kartice (2) 100-199", shown)
    End Sub

    ' Automatski zadaci: a due task whose file another program holds open (it may read it, not write it) runs, but its
    ' "done" can't be saved; the run ends with the error message, not the success one.
    <Fact>
    Public Sub Auto_task_whose_file_cannot_be_saved_is_reported_as_failed()
        Dim taskFile = Path.Combine(P.Dir, "tasks", "c_zakljucan.txt")
        File.WriteAllText(taskFile, "Task_Name = Zakljucana datoteka" & vbCrLf & "Task_Type = SQL skripta" & vbCrLf & "Planned_Time = 01.03.2026" & vbCrLf & "Execution_Time = " & vbCrLf & "Finished = False" & vbCrLf & vbCrLf & "<body>" & vbCrLf & "UPDATE ARTIKLI SET ar_cijena = 9.99 WHERE ar_id_pk = 999" & vbCrLf)
        Dim before = P.Messages.Count
        Try
            Using held As New FileStream(taskFile, FileMode.Open, FileAccess.Read, FileShare.Read)
                P.Do(Sub(m)
                         Dim answer As New Timer With {.Interval = 100}
                         AddHandler answer.Tick,
                             Sub()
                                 For Each f In Application.OpenForms.OfType(Of frm_Service_Pod_Dod_AUTO_TASK_Execute)().Where(Function(x) x.Visible AndAlso x.Tag Is Nothing).ToList()
                                     f.Tag = "answered"
                                     f.UltraButton_Pokreni.PerformClick()
                                 Next
                             End Sub
                         answer.Start()
                         Try
                             mod_TASK.mod_tasks_PROVJERA_ZADATAKA()
                         Finally
                             answer.Stop()
                         End Try
                     End Sub)
            End Using
            Dim shown = P.Messages.Skip(before).ToList()
            Assert.Contains(str_frmTaskExecution_MsgBox_DONE_ERROR, shown)
            Assert.DoesNotContain(str_frmTaskExecution_MsgBox_DONE_OK, shown)
        Finally
            File.Delete(taskFile)
            ' The failed save is logged; that log is expected here.
            File.Delete(P.Dir & "\" & mod_UPDATE.str_CONFIG_FILE_NAME_Errors)
        End Try
    End Sub

    ' Servis > Sistemske postavke > Osnovno (behind the super-admin digits): a setting turned over is saved to sadmin.bps
    ' when the form closes, and the program then ends its process (End). So it runs in a child run of this test dll
    ' (OsnovnoChild, discovered there only, as ServiceJobTests' update download); the child's cnfg file holds the change
    ' after the child has ended, and its run never reached its summary.
    <Fact>
    Public Sub System_basic_setting_saved_before_the_program_ends()
        Dim output As String = Nothing
        Dim told = ChildRun.Run(GetType(OsnovnoChild), "Change", output).Split({vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Dim saved = CType(mod_FILESYSTEM.modFile_GetObject_Deserialized(told(0) & "\" & mod_CONFIGURATION.str_CONFIG_FILE_NAME_Super_Admin), cls_settings_sys_osnovno)
        Assert.Equal(Not CBool(told(1)), saved.SupAdm_OTVORENI_RACUNI_PRISTUP)
        Assert.DoesNotContain("TEST EXECUTION SUMMARY", output)
    End Sub

End Class

''' <summary>
''' The child run of ExtraSettingsAndCustomReportTests.System_basic_setting_saved_before_the_program_ends: Servis >
''' Sistemske postavke > Osnovno behind the password, the open bills' access turned over, the form closed; it writes its
''' program folder and the value before to child.txt in the folder the child variable names. The program's message is
''' answered and the program ends the process.
''' </summary>
Public Class OsnovnoChild
    Implements IClassFixture(Of ExtraSettingsProgram)
    Private ReadOnly P As ExtraSettingsProgram

    Public Sub New(p As ExtraSettingsProgram)
        Me.P = p
    End Sub

    <ChildFact>
    Public Sub Change()
        Dim before = mod_CONFIGURATION.varConfig_SUPER_ADMIN.SupAdm_OTVORENI_RACUNI_PRISTUP
        File.WriteAllLines(ChildRun.Answer, {P.Dir, CStr(before)})
        P.RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_ser_pod_sys_osnovno"),
                 ExtraSettingsAndCustomReportTests.Keypad(mod_CONFIGURATION.str_CONFIG_SUPER_ADMIN_Password),
                 ZalnoNorProgram.OnForm(Of frm_Service_Pod_Rada_SUPERADMIN_Osnovno)(Sub(f)
                                                                                      Dim g = ZalnoNorProgram.Grid(f)
                                                                                      g.ActiveRow = g.Rows.Cast(Of UltraGridRow).First(Function(r) CInt(r.Cells("Settings_ID").Value) = 12013)
                                                                                      f.UltraButton_Izmjena.PerformClick()
                                                                                      f.Close()
                                                                                  End Sub),
                 ZalnoNorProgram.OnForm(Of frm_Input_DA_NE)(Sub(f) f.DialogResult = If(before, DialogResult.No, DialogResult.Yes)))
    End Sub
End Class
