''' <summary>
''' The admin's master-data jobs: each code list and partner list from its tool or button on
''' UserControl_ADMINISTRATOR, its rows from the SQL Server stand-in's answer (data_master), a record
''' entered through its item form and saved by its insert procedure, and one mistake the form refuses.
''' Tables, stock and orders are licence features: this class's program has them set in memory, as a
''' registered copy has them (AdminJobTests keeps the locked case).
''' </summary>
Public Class MasterDataJobTests
    Implements IClassFixture(Of MasterDataJobTests.Program)

    Public Class Program
        Inherits ZalnoNorProgram
        Public Sub New()
            MyBase.New("data_master")
        End Sub

        ' The article image folders beside the exe (the build makes them), with a picture of the first article.
        Protected Overrides Sub Prepare(programFolder As String)
            Directory.CreateDirectory(Path.Combine(programFolder, "ImgAct", "Icons"))
            Directory.CreateDirectory(Path.Combine(programFolder, "ImgAct", "Images"))
            Using bmp As New Drawing.Bitmap(40, 30)
                bmp.Save(Path.Combine(programFolder, "ImgAct", "Images", "mineralna_voda.img"), Drawing.Imaging.ImageFormat.Jpeg)
            End Using
        End Sub

        Protected Overrides Sub Licensed()
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_TABLES = True
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_SKLADISTE = True
            mod_CONFIGURATION.varConfig_LICENCE_WORK.var_PROGRAM_USE_NARUDZBA = True
        End Sub
    End Class

    Private ReadOnly P As Program

    Public Sub New(p As Program)
        Me.P = p
    End Sub

    ''' <summary>A job as the fixture runs it (it waits for the admin control's last job to end).</summary>
    Private Sub RunJob(start As Action(Of UserControl_ADMINISTRATOR), ParamArray steps As Func(Of Form, Type)())
        P.RunJob(start, steps)
    End Sub

    Private Shared Function OnForm(Of T As Form)(action As Action(Of T)) As Func(Of Form, Type)
        Return ZalnoNorProgram.OnForm(action)
    End Function

    ''' <summary>The control of that name on the form (some forms keep theirs private).</summary>
    Private Shared Function C(f As Control, name As String) As Control
        Return f.Controls.Find(name, True).First()
    End Function

    Private Shared Sub Click(f As Control, name As String)
        DirectCast(C(f, name), Infragistics.Win.Misc.UltraButton).PerformClick()
    End Sub

    ''' <summary>
    ''' A list from its tool: its rows counted, the "new" button opens TItem, where OK is first pressed
    ''' with the form's mistake in it (when given), then with the values filled in; the rows after.
    ''' </summary>
    Private Function NewRecord(Of TList As Form, TItem As Form)(start As Action(Of UserControl_ADMINISTRATOR), newButton As String,
                                                               mistake As Action(Of TItem), fill As Action(Of TItem),
                                                               ParamArray more As Func(Of Form, Type)()) As Integer()
        Dim rows(1) As Integer
        Dim steps As New List(Of Func(Of Form, Type)) From {
                 OnForm(Of TList)(Sub(f)
                                      rows(0) = ZalnoNorProgram.Grid(f).Rows.Count
                                      Click(f, newButton)
                                      rows(1) = ZalnoNorProgram.Grid(f).Rows.Count
                                      f.Close()
                                  End Sub),
                 OnForm(Of TItem)(Sub(f)
                                      If mistake IsNot Nothing Then
                                          mistake(f)
                                          Click(f, "UltraButton_OK")
                                      End If
                                      fill(f)
                                      Click(f, "UltraButton_OK")
                                  End Sub)}
        RunJob(start, steps.Concat(more).ToArray())
        Return rows
    End Function

    Private Function Called(proc As String, ParamArray values As String()) As Boolean
        Return P.Log().Any(Function(l) l.StartsWith("EXEC " & proc & " ") AndAlso values.All(Function(v) l.Contains(v)))
    End Function

    ' Groups (Izbornik > Grupe): article, raw-material, touch-screen groups, shifts and VAT groups each list
    ' their two rows; a new one with an empty name is refused with the form's message, then saved with its
    ' typed values; the consumption-tax group is named from its percentage.
    <Fact>
    Public Sub Groups_listed_and_a_new_group_of_each_kind_saved()
        Dim tool = Function(key As String) New Action(Of UserControl_ADMINISTRATOR)(Sub(a) a.UltraToolbarsManager.PerformToolClick(key))

        Dim art = NewRecord(Of frm_Osnovno_GRUPE_ARTIKALA_List, frm_Osnovno_GRUPE_ARTIKALA_Item)(tool("tool_osn_grupe_artikala"), "UltraButton_Upis",
            Sub(f) f.txt_GroupName.Text = "",
            Sub(f)
                f.txt_GroupName.Text = "Deserti"
                f.txt_redoslijed.Text = "3"
            End Sub)
        Assert.Equal({2, 3}, art)
        Assert.Equal({mod_LANGUAGE.str_frmGroup_EmptyName}, P.Messages)
        Assert.True(Called("Osnovno_Insert_GRUPE_ARTIKALA", "@ga_name=Deserti", "@ga_order_index=3"))

        Dim sir = NewRecord(Of frm_Osnovno_GRUPE_SIROVINE_List, frm_Osnovno_GRUPE_SIROVINE_Item)(tool("tool_osn_grupe_sirovina"), "UltraButton_Upis",
            Sub(f) f.txt_GroupName.Text = "",
            Sub(f) f.txt_GroupName.Text = "Vino")
        Assert.Equal({2, 3}, sir)
        Assert.Equal({mod_LANGUAGE.str_frmGroup_EmptyName}, P.Messages)
        Assert.True(Called("Osnovno_Insert_GRUPE_SIROVINA", "@gs_name=Vino"))

        Dim touch = NewRecord(Of frm_Osnovno_GRUPE_TOUCH_List, frm_Osnovno_GRUPE_TOUCH_Item)(tool("tool_osn_grupe_touch_screen"), "UltraButton_UPIS_GRUPE",
            Sub(f) f.txt_name.Text = "",
            Sub(f) f.txt_name.Text = "Kolači")
        Assert.Equal({2, 3}, touch)
        Assert.Single(P.Messages)
        Assert.True(Called("Osnovno_Insert_GRUPE_TOUCH_SCREEN", "@gt_name=Kolači"))

        Dim pdv = NewRecord(Of frm_Osnovno_GRUPE_PDV_List, frm_Osnovno_GRUPE_PDV_Item)(tool("tool_osn_grupe_pdv"), "UltraButton_Upis",
            Nothing,
            Sub(f) f.txt_postotak.Text = "5")
        Assert.Equal({2, 3}, pdv)
        Assert.True(Called("Osnovno_Insert_GRUPE_PDV", "@gpdv_name=PDV (5%)", "@gpdv_postotak=5"))

        Dim smjene = NewRecord(Of frm_Osnovno_SMJENE_List, frm_Osnovno_SMJENE_Item)(tool("tool_osn_grupe_smjene"), "UltraButton_UPIS",
            Sub(f) f.txt_naziv.Text = "",
            Sub(f)
                f.txt_naziv.Text = "Noćna"
                f.txt_Start_hour.Text = "23" : f.txt_Start_minute.Text = "00"
                f.txt_End_hour.Text = "7" : f.txt_End_minute.Text = "30"
            End Sub)
        Assert.Equal({2, 3}, smjene)
        Assert.Single(P.Messages)
        Assert.True(Called("Osnovno_Insert_SMJENA", "@sm_name=Noćna", "23:00", "07:30"))

        Dim pnp = NewRecord(Of frm_Osnovno_GRUPE_PNP_List, frm_Osnovno_GRUPE_PNP_Item)(tool("tool_osn_grupe_pnp"), "UltraButton_Upis",
            Nothing,
            Sub(f) f.txt_postotak.Text = "5")
        Assert.Equal({2, 3}, pnp)
        Assert.True(Called("Osnovno_Insert_GRUPE_PNP", "@gpnp_name=PNP (5%)"))
    End Sub

    ' Partners (Izbornik > Partneri): companies and customers list their two rows; a company without a name and a
    ' customer with an OIB that fails its check digit are refused with the form's message, then saved with the typed
    ' values (the customer's company as the company choice sets it).
    <Fact>
    Public Sub Companies_and_customers_listed_and_a_new_one_of_each_saved()
        Dim tvrtke = NewRecord(Of frm_Osnovno_TVRTKE_List, frm_Osnovno_TVRTKE_Item)(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_partneri_tvrtke"), "UltraButton_Upis",
            Sub(f) f.txt_name.Text = "",
            Sub(f)
                f.txt_name.Text = "Konoba Stari Mlin"
                f.txt_oib.Text = "33392005961"
                f.txt_address.Text = "Mlinska"
                f.txt_adresa_broj.Text = "7"
                f.txt_place.Text = "Samobor"
                f.txt_sifra.Text = "T3"
            End Sub)
        Assert.Equal({2, 3}, tvrtke)
        Assert.Equal({mod_LANGUAGE.str_frmTvrtke_MsgBox_Error_EmptyName}, P.Messages)
        Assert.True(Called("Osnovno_Insert_TVRTKE", "@tv_ime=Konoba Stari Mlin", "@tv_oib=33392005961", "@tv_mjesto=Samobor", "@tv_sifra=T3"))

        Dim osobe = NewRecord(Of frm_Osnovno_NARUCITELJI_List, frm_Osnovno_NARUCITELJI_Item)(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_partneri_osobe"), "UltraButton_Upis",
            Sub(f)
                f.txt_name.Text = "Luka Lukić"
                f.txt_oib.Text = "33392005962"
            End Sub,
            Sub(f)
                f.txt_oib.Text = "33392005961"
                f.txt_company.Text = "Hotel Jadran d.o.o." : f.lbl_company_ID.Text = "1"
                f.txt_mob_private.Text = "098 765 432"
            End Sub)
        Assert.Equal({2, 3}, osobe)
        Assert.Equal({mod_LANGUAGE.str_frmNarucitelji_MsgBox_Error_WrongOIB}, P.Messages)
        Assert.True(Called("Osnovno_Insert_NARUCITELJI", "@na_ime=Luka Lukić", "@na_oib=33392005961", "@na_tvrtka_fk=1", "@na_mob=098 765 432"))
    End Sub

    ' A customer's discount typed above 100 and saved with OK while the box still has it (its Validating has not run) is
    ' saved clamped to 100, as the form clamps it when the box is left.
    <Fact>
    Public Sub Customer_discount_above_100_saved_as_100()
        NewRecord(Of frm_Osnovno_NARUCITELJI_List, frm_Osnovno_NARUCITELJI_Item)(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_partneri_osobe"), "UltraButton_Upis",
            Nothing,
            Sub(f)
                f.txt_name.Text = "Iva Ivić"
                f.txt_popust.Text = "150"
            End Sub)
        Assert.True(Called("Osnovno_Insert_NARUCITELJI", "@na_ime=Iva Ivić", "@na_popust=100"))
    End Sub

    ' The company list printed to PDF (Tisak > PDF): the file is the company list's report, with its companies.
    <Fact>
    Public Sub Company_list_saved_as_pdf()
        Dim pdf = Path.Combine(P.Dir, "tvrtke.pdf")
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_partneri_tvrtke"),
               OnForm(Of frm_Osnovno_TVRTKE_List)(Sub(f)
                                                      Click(f, "UltraButton_Tisak")
                                                      f.Close()
                                                  End Sub),
               OnForm(Of frm_Pub_PRINT_SELECT)(Sub(f) f.btn_print_pdf.PerformClick()),
               ZalnoNorProgram.SaveAs(pdf))
        Assert.True(File.Exists(pdf), String.Join(" | ", P.Messages))
        Dim content = Text.Encoding.UTF8.GetString(File.ReadAllBytes(pdf))
        Assert.StartsWith("%PDF", content)
        Assert.Contains("Hotel Jadran d.o.o.", content)
        Assert.Contains("Agencija More", content)
    End Sub

    ' Locations (Izbornik > Lokacije; the control has no separate buttons for them): issue and dispatch places; a place without its code is
    ' refused, then saved with the typed code and note.
    <Fact>
    Public Sub Issue_and_dispatch_places_listed_and_a_new_one_of_each_saved()
        Dim izd = NewRecord(Of frm_Osnovno_MJESTA_IZDAVANJA_List, frm_Osnovno_MJESTA_IZDAVANJA_Item)(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_lokacije_mjesta_izdavanja"), "UltraButton_Upis",
            Sub(f) f.txt_oznaka.Text = "",
            Sub(f)
                f.txt_oznaka.Text = "PIZZERIA"
                f.txt_opis.Text = "Peć"
            End Sub)
        Assert.Equal({2, 3}, izd)
        Assert.Equal({mod_LANGUAGE.str_frmMjesto_Error_EmptyOznaka}, P.Messages)
        Assert.True(Called("Osnovno_Insert_MJESTA_IZDAVANJA", "@mi_oznaka=PIZZERIA", "@mi_note=Peć"))

        Dim otp = NewRecord(Of frm_Osnovno_MJESTA_OTPREME_List, frm_Osnovno_MJESTA_OTPREME_Item)(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_lokacije_mjesta_otpreme"), "UltraButton_Upis",
            Sub(f) f.txt_oznaka.Text = "",
            Sub(f)
                f.txt_oznaka.Text = "DOSTAVA"
                f.txt_opis.Text = "Dostava"
            End Sub)
        Assert.Equal({2, 3}, otp)
        Assert.Equal({mod_LANGUAGE.str_frmMjesto_Error_EmptyOznaka}, P.Messages)
        Assert.True(Called("Osnovno_Insert_MJESTA_OTPREME", "@mo_oznaka=DOSTAVA", "@mo_note=Dostava"))
    End Sub

    ' Orders (Izbornik > Narudžbe): the notes list and the articles with their note counts come from one answer; a
    ' new note and a new sequence are saved (a sequence without its one-letter code is refused).
    <Fact>
    Public Sub Order_notes_articles_and_sequences_listed_and_new_ones_saved()
        Dim nap = NewRecord(Of frm_Osnovno_NAPOMENE_List, frm_Osnovno_NAPOMENE_Item)(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_narudzbe_napomene_list"), "UltraButton_UPIS_NAPOMENE",
            Sub(f) f.txt_name.Text = "",
            Sub(f) f.txt_name.Text = "Bez šećera")
        Assert.Equal({2, 3}, nap)
        Assert.Single(P.Messages)
        Assert.True(Called("Osnovno_Insert_NARUDZBE_NAPOMENE", "@nr_napomena=Bez šećera"))

        Dim articles As Integer, notes As Object = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_narudzbe_napomene_artikli"),
                 OnForm(Of frm_Osnovno_NAPOMENE_ARTIKLI_List)(Sub(f)
                                                                  articles = ZalnoNorProgram.Grid(f).Rows.Count
                                                                  notes = ZalnoNorProgram.Grid(f).Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("ar_naziv").Value) = "Mineralna voda").Cells("BrNap").Value
                                                                  f.Close()
                                                              End Sub))
        Assert.Equal(2, articles)
        Assert.Equal(2, CInt(notes))

        Dim sli = NewRecord(Of frm_Osnovno_SLIJEDOVI_List, frm_Osnovno_SLIJEDOVI_Item)(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_narudzbe_slijedovi"), "UltraButton_UPIS",
            Sub(f)
                f.txt_naziv_slijeda.Text = "Desert"
                f.txt_oznaka_slijeda.Text = ""
            End Sub,
            Sub(f) f.txt_oznaka_slijeda.Text = "D")
        Assert.Equal({2, 3}, sli)
        Assert.Equal({mod_LANGUAGE.frm_admin_SlijedItem_Msg_EMPTY_OZNAKA}, P.Messages)
        Assert.True(Called("Osnovno_Insert_NARUDZBE_SLIJEDOVI", "@ns_naziv_long=Desert", "@ns_naziv_short=D"))
    End Sub

    ' Terraces and tables (a licence feature, set for this program): terraces from their tool, tables from their button, list their rows; a terrace
    ' without a name and a table whose number is not a number are refused, then saved.
    <Fact>
    Public Sub Terraces_and_tables_listed_and_a_new_one_of_each_saved()
        Dim ter = NewRecord(Of frm_Osnovno_TERASE_List, frm_Osnovno_TERASE_Item)(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_terase_list"), "UltraButton_UPIS_TERASE",
            Sub(f) f.txt_name.Text = "",
            Sub(f) f.txt_name.Text = "Galerija")
        Assert.Equal({2, 3}, ter)
        Assert.Equal({mod_LANGUAGE.frm_admin_Terase_Details_Msg_EMPTY_NAME}, P.Messages)
        Assert.True(Called("Osnovno_Insert_TERASE", "@ts_name=Galerija"))

        Dim sto = NewRecord(Of frm_Osnovno_STOLOVI_List, frm_Osnovno_STOLOVI_Item)(Sub(a) a.btn_osn_stolovi.PerformClick(), "UltraButton_Upis",
            Sub(f)
                f.txt_oznaka.Text = "A"
                f.txt_description.Text = "Stol uz prozor"
            End Sub,
            Sub(f)
                f.txt_oznaka.Text = "3"
                f.txt_shape.Text = "2"
            End Sub)
        Assert.Equal({2, 3}, sto)
        Assert.Equal({mod_LANGUAGE.str_frmTable_MsgBox_Error_NameNotNumber}, P.Messages)
        Assert.True(Called("Osnovno_Insert_STOLOVI", "@st_name=3", "@st_description=Stol uz prozor", "@st_shape_id=2"))
    End Sub

    ' Raw materials (Izbornik > Sirovine; stock is a licence feature, set for this program): the raw materials list
    ' their rows and a new one without its code is refused, then saved with its VAT group and group as their choices
    ' set them; the suppliers' items (external raw materials) list theirs and a new one without a code or EAN is
    ' refused, then saved; the links of external to own raw materials show both.
    <Fact>
    Public Sub Raw_materials_and_external_raw_materials_listed_and_new_ones_saved()
        Dim answer = Path.Combine(P.Sql.DataFolder, "Osnovno_Get_SIROVINE.txt")
        Dim before = File.ReadAllText(answer)
        Dim sir As Integer()
        Try
            sir = NewRecord(Of frm_Osnovno_SIROVINE_List, frm_Osnovno_SIROVINE_Item)(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_sirovine_main"), "UltraButton_Upis",
            Sub(f)
                f.txt_sifra.Text = ""
                f.txt_naziv.Text = "Mlijeko"
            End Sub,
            Sub(f)
                f.txt_sifra.Text = "3"
                f.txt_JMJ.Text = "l"
                f.txt_PDV.Text = "PDV 13%" : f.lbl_PDV_ID.Text = "2" : f.lbl_PDV_Postotak.Text = "13"
                f.txt_group.Text = "Namirnice" : f.lbl_group_ID.Text = "2"
                ' The list is read again from the database, which then holds the new raw material.
                File.AppendAllText(answer, "ROW 3|3|Mlijeko|l|0|2|PDV 13%|13.00|2|Namirnice|1|Piće|0.000|0.00|0.00|1|2025-01-05 10:00:00" & vbLf)
            End Sub)
        Finally
            File.WriteAllText(answer, before)
        End Try
        Assert.Equal({2, 3}, sir)
        Assert.Equal({mod_LANGUAGE.str_frmSirovineDetails_MsgBox_Error_EmptySifra}, P.Messages)
        Assert.True(Called("Osnovno_Insert_SIROVINE", "@si_sifra=3", "@si_ime=Mlijeko", "@si_jmj=l", "@si_pdv_id_fk=2", "@si_grupa_fk=2"))

        Dim extAnswer = Path.Combine(P.Sql.DataFolder, "Osnovno_Get_SIROVINE_EXTERNAL.txt")
        Dim extBefore = File.ReadAllText(extAnswer)
        Dim ext As Integer()
        Try
            ext = NewRecord(Of frm_Osnovno_SIROVINEEXT_List, frm_Osnovno_SIROVINEEXT_Item)(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_sirovine_ext_external"), "UltraButton_Unos",
            Sub(f) f.txt_naziv.Text = "Mlijeko 1 l",
            Sub(f)
                f.txt_sifra.Text = "M-1"
                f.txt_JMJ.Text = "kom"
                f.txt_KolPaketa.Text = "12"
                f.UltraButton_Select_SIROVINA.PerformClick()
                File.AppendAllText(extAnswer, "ROW 3|0|M-1||Mlijeko 1 l|kom|12.000|||2|2|Limun|kg" & vbLf)
            End Sub,
            OnForm(Of frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT)(Sub(f)
                                                                Dim g = ZalnoNorProgram.Grid(f)
                                                                g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("si_ime").Value) = "Limun")
                                                                f.UltraButton_OK.PerformClick()
                                                            End Sub))
        Finally
            File.WriteAllText(extAnswer, extBefore)
        End Try
        Assert.Equal({2, 3}, ext)
        Assert.Equal({mod_LANGUAGE.str_frm_SirExt_Det_MsgBox_Error_EmptySifra_Or_EanCode}, P.Messages)
        Assert.True(Called("Osnovno_Insert_SIROVINE_EXTERNAL", "@sxt_sifra=M-1", "@sxt_naziv=Mlijeko 1 l", "@sxt_jmj_paket_kol=12", "@sxt_sir_id_fk=2"))

        Dim links As Integer, linked As Object = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_sirovine_ext_sirovine"),
               OnForm(Of frm_Osnovno_SIROVINEEXT_POVEZNICE_List)(Sub(f)
                                                                     links = ZalnoNorProgram.Grid(f).Rows.Count
                                                                     linked = ZalnoNorProgram.Grid(f).Rows(0).Cells("si_ime").Value
                                                                     f.Close()
                                                                 End Sub))
        Assert.Equal(2, links)
        Assert.Equal("Pivo točeno", linked)
    End Sub

    ' Article images (Izbornik > Artikli > Slike): the articles list with their pictures from ImgAct\Images (the first
    ' has one, the second none); clearing the first one's picture, confirmed, deletes its file.
    <Fact>
    Public Sub Article_images_listed_from_the_image_folder_and_one_cleared()
        Dim picture = Path.Combine(P.Dir, "ImgAct", "Images", "mineralna_voda.img")
        Dim has As New Dictionary(Of String, Boolean)
        Dim after As Boolean = True
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_artikli_image_info"),
               OnForm(Of frm_Osnovno_ARTIKLI_SLIKE_List)(Sub(f)
                                                             Dim g = f.UltraGrid_Main
                                                             For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In g.Rows
                                                                 has(CStr(r.Cells("ar_naziv").Value)) = CBool(r.Cells("ar_image_exists").Value)
                                                             Next
                                                             g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("ar_naziv").Value) = "Mineralna voda")
                                                             f.UltraButton_Image_Clear.PerformClick()
                                                             after = CBool(g.ActiveRow.Cells("ar_image_exists").Value)
                                                             f.Close()
                                                         End Sub))
        Assert.True(has("Mineralna voda"))
        Assert.False(has("Kroasan"))
        Assert.Equal({mod_LANGUAGE.str_frmOsnArtImgs_MsgBox_DeleteImage_Ask}, P.Messages)
        Assert.False(after)
        Assert.False(File.Exists(picture))
    End Sub

    ' KPD codes (Izbornik > Artikli > KPD šifrarnik): the articles with their KPD codes; the code of the first is cancelled,
    ' confirmed, through its update procedure; cancelling on the second, which has none, is refused with the form's message.
    <Fact>
    Public Sub Article_KPD_codes_listed_and_one_cancelled()
        Dim rows As Integer
        Dim texts As String() = Nothing
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_artikli_kpd_sifrarnik"),
               OnForm(Of frm_Osnovno_ARTIKLI_KPD_List)(Sub(f)
                                                           texts = {f.frm_Artikli_KPD_Sifre_MsgBox_AKCIJA_NIJE_DOZVOLJENA_ARTIKAL_NEMA_KPD, f.frm_Artikli_KPD_Sifre_MsgBox_ASK_PONISTAVANJE_KPD_SIFRE}
                                                           Dim g = ZalnoNorProgram.Grid(f)
                                                           rows = g.Rows.Count
                                                           g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("ar_naziv").Value) = "Kroasan")
                                                           f.UltraButton_Ponisti_KPD.PerformClick()
                                                           g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("ar_naziv").Value) = "Mineralna voda")
                                                           f.UltraButton_Ponisti_KPD.PerformClick()
                                                           f.Close()
                                                       End Sub))
        Assert.Equal(2, rows)
        Assert.Equal(texts, P.Messages)
        Assert.True(Called("Osnovno_Update_ARTIKLI", "@ar_id_pk=1", "@ar_naziv=Mineralna voda"))
        Assert.False(Called("Osnovno_Update_ARTIKLI", "@ar_kpd_sifra=11.07.19"))
    End Sub

    ' Terraces and tables (Izbornik > Terase > Stolovi): the terraces with their tables; the table in no terrace is added
    ' to the selected (first) terrace through the multi-select list, saved by its update procedure.
    <Fact>
    Public Sub Tables_assigned_to_a_terrace()
        Dim free As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_terase_stolovi"),
               OnForm(Of frm_Osnovno_TERASE_STOLOVI)(Sub(f)
                                                         f.UltraButton_DODAJ_STOL.PerformClick()
                                                         f.Close()
                                                     End Sub),
               OnForm(Of frm_Pub_LIST_SELECT_MULTISELECT)(Sub(f)
                                                              Dim g = ZalnoNorProgram.Grid(f)
                                                              free = g.Rows.Count
                                                              g.Rows(0).Cells("IsSelected").Value = ">"
                                                              f.UltraButton_OK.PerformClick()
                                                          End Sub))
        Assert.Equal(1, free)
        Assert.True(Called("Osnovno_Update_TERASE_STOLOVI", "@st_id_pk=3", "@ts_id_fk=1"))
    End Sub

    ' Recipes (the article list's "Normativ"): a service has none and is refused; the first article's recipe shows its raw
    ' material, a second one is chosen and its quantity typed, and saving writes the recipe again (deleted, each line
    ' inserted).
    <Fact>
    Public Sub Article_recipe_shown_and_a_raw_material_added()
        Dim lines, linesAfter As Integer
        RunJob(Sub(a) a.UltraToolbarsManager.PerformToolClick("tool_osn_artikli_lista"),
               OnForm(Of frm_Osnovno_ARTIKLI_List)(Sub(f)
                                                       Dim g = ZalnoNorProgram.Grid(f)
                                                       g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("ar_naziv").Value) = "Kroasan")
                                                       f.UltraButton_Normativ.PerformClick()
                                                       g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("ar_naziv").Value) = "Mineralna voda")
                                                       f.UltraButton_Normativ.PerformClick()
                                                       f.Close()
                                                   End Sub),
               OnForm(Of frm_Osnovno_ARTIKLI_NORMATIV_Item)(Sub(f)
                                                                lines = f.DataGridView_Normativ.Rows.Count
                                                                f.UltraButton_UnosSirovine.PerformClick()
                                                                linesAfter = f.DataGridView_Normativ.Rows.Count
                                                                Dim row = CType(f.DataGridView_Normativ.Rows(linesAfter - 1).DataBoundItem, DataRowView)
                                                                row("no_kolicina") = 0.5
                                                                row.EndEdit()
                                                                f.UltraButton_OK.PerformClick()
                                                            End Sub),
               Choose("Pivo točeno"))
        Assert.Equal({mod_LANGUAGE.str_frmARTIKLIlist_NormativNotAlowedForUsluga}, P.Messages)
        Assert.Equal(1, lines)
        Assert.Equal(2, linesAfter)
        Assert.True(Called("Osnovno_Delete_NORMATIVI_BY_ARTICLE_ID"))
        Assert.True(Called("Osnovno_Insert_NORMATIVI", "@no_article_id_fk=1", "@no_sirovina_id_fk=2", "@no_kolicina=0.01"))
        Assert.True(Called("Osnovno_Insert_NORMATIVI", "@no_article_id_fk=1", "@no_sirovina_id_fk=1", "@no_kolicina=0.5"))
    End Sub

    ''' <summary>The raw-material choice: the row of that name, confirmed.</summary>
    Private Shared Function Choose(name As String) As Func(Of Form, Type)
        Return OnForm(Of frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT)(Sub(f)
                                                                  Dim g = ZalnoNorProgram.Grid(f)
                                                                  g.ActiveRow = g.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow).First(Function(r) CStr(r.Cells("si_ime").Value) = name)
                                                                  f.UltraButton_OK.PerformClick()
                                                              End Sub)
    End Function

End Class
