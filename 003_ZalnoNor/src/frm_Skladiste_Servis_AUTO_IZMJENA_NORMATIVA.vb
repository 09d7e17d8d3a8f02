' Shows the stock and period totals for one raw material and lets the user edit the per-article
' quotas in the grid that use it, then writes the quotas back to the database. SetData must run
' after construction and before any edit option, because every option reads CurrentObj and the
' grid is bound to its Normativi_DView. An edit either passes a new stock level to CurrentObj or
' writes a new quota into the active grid row. Either way the two calculated labels are then read
' again from CurrentObj. CloseWithoutAsk is the shared unsaved-changes flag: the edit options
' clear it, OK sets it, and FormClosing prompts only while it is False.
Imports Infragistics.Win

Public Class frm_Skladiste_Servis_AUTO_IZMJENA_NORMATIVA

    '----- JOB --------

    Public CurrentObj As cls_sklad_SERVIS_Auto_Izmjena_Normativa

    ''' <summary>
    ''' Starts True, so a form closed before any edit closes without a prompt; the two edit options
    ''' set it to False and StartOption_OK sets it back to True just before closing.
    ''' </summary>
    Public CloseWithoutAsk As Boolean = True
    '----- JOB --------

    Public Sub New()

        ' Display_GUI runs before SetAllStaticStrings, and both run after InitializeComponent,
        ' because they style and label controls that exist only once the designer code has built
        ' them; a failure in either is logged and the form still opens.
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            ' Each handler logs under its own numeric prefix followed by the full exception text,
            ' so a log entry can be matched to the method that raised it.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for every close, including Escape, Cancel and OK, which close the modal dialog by
    ''' setting DialogResult. While CloseWithoutAsk is False the user must confirm in a question
    ''' box, and any answer other than OK sets e.Cancel so the dialog stays open with its edits.
    ''' </summary>
    Private Sub frm_Service_Pod_Ext_Android_Server_Users_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try
            If CloseWithoutAsk = False Then
                Dim frm = New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.str_IZLAZ_BEZ_SNIMANJA_PROMJENA_ASK, Enum_MessageBox.MSG_QUESTION)
                frm.ShowDialog()
                If frm.DialogResult <> System.Windows.Forms.DialogResult.OK Then
                    e.Cancel = True
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts mirror the touch buttons: F3 and F6 start the two edit options, F9 runs
    ''' OK and Escape cancels, so both input paths share the same routines.
    ''' </summary>
    Private Sub frm_AutoKorekcijaNormativa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F3
                    Call StartOption_IZMJENA_STANJA_SKLADISTA()
                Case Windows.Forms.Keys.F6
                    Call StartOption_IZMJENA_ODABRANI_NORMATIV()
                Case Windows.Forms.Keys.F9
                    Call StartOption_OK()
                Case Windows.Forms.Keys.F10
                    ' Calculator and calendar are shown modally on top of this dialog, and focus
                    ' returns here when they close.
                    memFrm_Calculator.ShowDialog()
                Case Windows.Forms.Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Windows.Forms.Keys.Escape
                    ' Setting DialogResult on a modal form closes it, so Escape still goes through
                    ' FormClosing and asks about unsaved edits.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Windows.Forms.Keys.F4

                Case Windows.Forms.Keys.F5

                Case Windows.Forms.Keys.F7

                Case Windows.Forms.Keys.F8

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Fills every fixed caption from mod_LANGUAGE_NEW; the quantity and amount captions are shared
    ''' by both stat panels, so the same string lands on lbl_stat_kol_1 and lbl_stat_kol_2.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try
            Me.Text = mod_LANGUAGE_NEW.frm_AutoNormativ_Headline
            Me.lbl_main.Text = mod_LANGUAGE_NEW.frm_AutoNormativ_Headline
            Me.lbl_description.Text = mod_LANGUAGE_NEW.frm_AutoNormativ_Description
            Me.lab_F_options_1.Text = mod_LANGUAGE_NEW.frm_AutoNormativ_List_Foptions_1
            Me.lab_F_options_2.Text = mod_LANGUAGE_NEW.frm_AutoNormativ_List_Foptions_2

            Me.lbl_stat_01.Text = mod_LANGUAGE_NEW.frm_AutoNormativ_LblStat_01
            Me.lbl_stat_02.Text = mod_LANGUAGE_NEW.frm_AutoNormativ_LblStat_02
            Me.lbl_stat_03.Text = mod_LANGUAGE_NEW.frm_AutoNormativ_LblStat_03
            Me.lbl_stat_04.Text = mod_LANGUAGE_NEW.frm_AutoNormativ_LblStat_04

            Me.lbl_stat_ukupna_nabava.Text = mod_LANGUAGE_NEW.str_UKUPNA_NABAVA
            Me.lbl_stat_ukupan_utrosak.Text = mod_LANGUAGE_NEW.str_UKUPAN_UTROSAK

            Me.lbl_stat_kol_1.Text = mod_LANGUAGE_NEW.str_PT_KOL
            Me.lbl_stat_fin_1.Text = mod_LANGUAGE_NEW.str_PT_FIN

            Me.lbl_stat_kol_2.Text = mod_LANGUAGE_NEW.str_PT_KOL
            Me.lbl_stat_fin_2.Text = mod_LANGUAGE_NEW.str_PT_FIN

            Me.lbl_stat_ukupno_po_dokumentima.Text = mod_LANGUAGE_NEW.str_UKUPNO_PO_DOKUMENTIMA
            Me.lbl_stat_primke_kol.Text = mod_LANGUAGE_NEW.str_PT_PRIMKE_KOL
            Me.lbl_stat_primke_fin.Text = mod_LANGUAGE_NEW.str_PT_PRIMKE_FIN

            Me.lbl_stat_izdatnice_kol.Text = mod_LANGUAGE_NEW.str_PT_IZDAT_KOL
            Me.lbl_stat_izdatnice_fin.Text = mod_LANGUAGE_NEW.str_PT_IZDAT_FIN

            Me.lbl_stat_otpisi_kol.Text = mod_LANGUAGE_NEW.str_PT_OTPISI_KOL
            Me.lbl_stat_otpisi_fin.Text = mod_LANGUAGE_NEW.str_PT_OTPISI_FIN

            Me.lbl_stat_inventure_kol.Text = mod_LANGUAGE_NEW.str_PT_INVENT_KOL
            Me.lbl_stat_inventure_fin.Text = mod_LANGUAGE_NEW.str_PT_INVENT_FIN

            Me.lbl_stat_racuni_kol.Text = mod_LANGUAGE_NEW.str_PT_RACUNI_KOL
            Me.lbl_stat_racuni_fin.Text = mod_LANGUAGE_NEW.str_PT_RACUNI_FIN

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Takes the prepared object, shows its raw-material totals and binds its Normativi_DView to
    ''' the grid. Quantities use three decimals and amounts use two: 1234.5 formats as 1,234.500
    ''' with "###,##0.000" and as 1,234.50 with "####,##0.00", and the separators come from the
    ''' current culture.
    ''' </summary>
    Public Sub SetData(inObj As cls_sklad_SERVIS_Auto_Izmjena_Normativa)

        Try
            '-----
            CurrentObj = inObj

            ' CurrentObj is already set to inObj at this point, so if inObj is Nothing or a
            ' property read below throws, the remaining labels and the grid binding are skipped
            ' and the error is only logged.
            Me.lbl_sirovina.Text = CurrentObj.Obj_Sirovina_Info_Full.SirovinaObj.Naziv
            Me.lbl_nadnevak.Text = mod_LANGUAGE_NEW.str_PT_NA_DAN & " " & CurrentObj.Obj_Sirovina_Info_Full.DateEnd.ToString("dd.MM.yyyy")
            'panel left
            lbl_ukupna_nabava_kol.Text = CurrentObj.Obj_Sirovina_Info_Full.v_kartica_Ulaz_KOLICINA.ToString("###,##0.000")
            lbl_ukupna_nabava_fin.Text = CurrentObj.Obj_Sirovina_Info_Full.v_kartica_Ulaz_UKUPNO.ToString("####,##0.00")

            lbl_ukupan_utrosak_kol.Text = CurrentObj.Obj_Sirovina_Info_Full.v_kartica_Izlaz_KOLICINA.ToString("###,##0.000")
            lbl_ukupan_utrosak_fin.Text = CurrentObj.Obj_Sirovina_Info_Full.v_kartica_Izlaz_UKUPNO.ToString("####,##0.00")

            lbl_primke_kol.Text = CurrentObj.Obj_Sirovina_Info_Full.var_Period_Primke_KOLICINA.ToString("###,##0.000")
            lbl_primke_fin.Text = CurrentObj.Obj_Sirovina_Info_Full.var_Period_Primke_UKUPNO.ToString("####,##0.00")

            lbl_izdatnice_kol.Text = CurrentObj.Obj_Sirovina_Info_Full.var_Period_Izdatnice_KOLICINA.ToString("###,##0.000")
            lbl_izdatnice_fin.Text = CurrentObj.Obj_Sirovina_Info_Full.var_Period_Izdatnice_UKUPNO.ToString("####,##0.00")

            lbl_otpisi_kol.Text = CurrentObj.Obj_Sirovina_Info_Full.var_Period_Otpis_KOLICINA.ToString("###,##0.000")
            lbl_otpisi_fin.Text = CurrentObj.Obj_Sirovina_Info_Full.var_Period_Otpis_UKUPNO.ToString("####,##0.00")

            lbl_inventure_kol.Text = CurrentObj.Obj_Sirovina_Info_Full.var_Period_Inventura_KOLICINA.ToString("###,##0.000")
            lbl_inventure_fin.Text = CurrentObj.Obj_Sirovina_Info_Full.var_Period_Inventura_UKUPNO.ToString("####,##0.00")

            lbl_racuni_kol.Text = CurrentObj.Obj_Sirovina_Info_Full.var_Period_Prodaja_KOLICINA.ToString("###,##0.000")
            lbl_racuni_fin.Text = CurrentObj.Obj_Sirovina_Info_Full.var_Period_Prodaja_UKUPNO.ToString("####,##0.00")


            ' Current stock and its allowed maximum sit side by side; the maximum is the upper
            ' bound StartOption_IZMJENA_STANJA_SKLADISTA enforces on a typed stock level.
            lbl_stanje_skladista.Text = CurrentObj.Obj_Sirovina_Info_Full.v_kartica_End_KOLICINA.ToString("###,##0.000")
            lbl_max_stanje_skladista.Text = (CurrentObj.var_STANJE_SKLADISTA_MAX).ToString("###,##0.000")

            ' These two calculated values are read again after each edit option; the same two
            ' lines appear in both edit routines and should be changed together with these.
            lbl_calc_utrosak_po_racunima.Text = CurrentObj.Calc_Kolicina_UTROSAK_RACUNI_FromNormativi.ToString("####,##0.00")
            lbl_calc_stanje_skladista.Text = CurrentObj.Calc_STANJE_SKLADISTA.ToString("###,##0.000")


            ' Binding the view raises the grid's InitializeLayout, which styles the columns; edits
            ' made through the grid land in the same rows StartOption_OK later reads.
            Me.UltraGrid_Main.DataSource = inObj.Normativi_DView

            ' Selecting a row first gives F6 an ActiveRow to work on; with an empty view F6 simply
            ' returns.
            Call mod_ultra_grid_SelectRow_First(Me.UltraGrid_Main)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the skin to every label, to the grid and to the buttons, then adapts the layout to
    ''' the program type.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '---------- LABELS HEADLINE -------
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sirovina)
            Call SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_nadnevak)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            ' --- LBL HEADLINE
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_stat_ukupna_nabava)
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_stat_ukupan_utrosak)
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_stat_ukupno_po_dokumentima)

            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_01)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_02)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_03)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_04)

            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stanje_skladista)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_max_stanje_skladista)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_calc_stanje_skladista)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_calc_utrosak_po_racunima)

            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_kol_1)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_fin_1)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_kol_2)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_fin_2)

            'panel left
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ukupna_nabava_kol)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_ukupna_nabava_fin)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_ukupan_utrosak_kol)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_ukupan_utrosak_fin)

            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_primke_kol)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_primke_fin)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_izdatnice_kol)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_izdatnice_fin)

            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_otpisi_kol)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_otpisi_fin)

            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_inventure_kol)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_inventure_fin)

            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_racuni_kol)
            Call SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_racuni_fin)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_primke_kol)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_primke_fin)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_izdatnice_kol)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_izdatnice_fin)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_otpisi_kol)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_otpisi_fin)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_inventure_kol)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_inventure_fin)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_racuni_kol)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_racuni_fin)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            '-------- GRID ----
            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            '------- BUTTONS ---------
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_IZMJENA_STANJA_SKLADISTA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_IZMJENA_ODABRANI_NORMATIV)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            '----- WORK ACCORDING PROGRAM TYPE CONFIGURATION ----
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' On PC the navigation panel and all touch buttons are hidden, and the grid fills
                ' the freed space, which leaves the keyboard shortcuts as the only input. The
                ' F-key legend labels are shown instead. Any other program type gets the buttons
                ' and hides the legends.
                Me.Panel_Buttons_UpDown.Visible = False
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_IZMJENA_STANJA_SKLADISTA.Visible = False
                Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.Visible = False
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else

                Me.Panel_Buttons_UpDown.Visible = True
                Me.UltraButton_IZMJENA_STANJA_SKLADISTA.Visible = True
                Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.Visible = True
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the grid binds its data source. All columns are first hidden and made read-only,
    ''' then only the seven listed are shown, in the order given by the last argument; any other
    ''' column in the view stays invisible. A column name missing from the view makes the Columns
    ''' lookups throw, and the remaining styling is skipped and logged.
    ''' </summary>
    Private Sub UltraGrid_1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            ' Three header lines are needed because the header of new_utrosena_sirovina is built
            ' from three strings joined by line breaks.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 3

            Me.UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10
            Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 8


            '------------ PREBACI REDOSLIJED ------------
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ArticleName", str_GridHeader_ARTIKAL, "", 140, HAlign.Left, HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ArticleJMJ", str_GridHeader_JMJ, "", 40, HAlign.Left, HAlign.Left, 2)

            ' N4 shows quotas and sold quantities with four decimals, while N3 is used for
            ' consumed raw material, matching the three decimals of the stock labels.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "prodana_kolicina", mod_LANGUAGE_NEW.str_GridHeader_PRODANO & vbNewLine & str_GridHeader_KOLICINA, "N4", 80, HAlign.Right, HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "no_kolicina", str_GridHeader_NORMATIV, "N4", 60, HAlign.Right, HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "utrosena_sirovina", mod_LANGUAGE_NEW.str_GridHeader_UTROSENO & vbNewLine & str_GridHeader_SIROVINA, "N3", 80, HAlign.Right, HAlign.Right, 5)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "new_normativ", str_GridHeader_NORMATIV & vbNewLine & mod_LANGUAGE_NEW.str_GridHeader_NOVO, "N4", 70, HAlign.Right, HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "new_utrosena_sirovina", mod_LANGUAGE_NEW.str_GridHeader_UTROSENO & vbNewLine & str_GridHeader_SIROVINA & vbNewLine & mod_LANGUAGE_NEW.str_GridHeader_NOVO, "N3", 90, HAlign.Right, HAlign.Right, 7)


            '--------- FONT SIZE ---
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ArticleName").CellAppearance.FontData.SizeInPoints = 9
            ' Cell font sizes override the 10-point row default set above, so the two new-value
            ' columns keep 10 points and stand out from the 8- and 9-point source columns.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ArticleJMJ").CellAppearance.FontData.SizeInPoints = 8
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("prodana_kolicina").CellAppearance.FontData.SizeInPoints = 8
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("no_kolicina").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("utrosena_sirovina").CellAppearance.FontData.SizeInPoints = 8

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("new_normativ").CellAppearance.FontData.SizeInPoints = 10
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("new_utrosena_sirovina").CellAppearance.FontData.SizeInPoints = 10

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("new_normativ").CellAppearance.FontData.Bold = DefaultableBoolean.True


            '----- FORE COLOR -----

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ArticleJMJ").CellAppearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Static
            ' Only the four source columns get the static fore color; ArticleName and the two
            ' new-value columns keep the grid default.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("prodana_kolicina").CellAppearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Static
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("no_kolicina").CellAppearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Static
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("utrosena_sirovina").CellAppearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Static

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The four navigation buttons share one handler that passes the pressed button's Name to
    ''' mod_ultra_grid_NavigateBtnPresseed, so renaming a button changes the value that helper
    ''' receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click

        Try
            Dim currentButton As Infragistics.Win.Misc.UltraButton
            '-------------
            currentButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Call mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, currentButton.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the button's Name to the same routines the F3, F6 and F9 keys use. Cancel sets
    ''' DialogResult just as Escape does, so it too passes through the FormClosing prompt.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles _
        UltraButton_IZMJENA_STANJA_SKLADISTA.Click, _
        UltraButton_IZMJENA_ODABRANI_NORMATIV.Click, _
        UltraButton_OK.Click, _
        UltraButton_Cancel.Click

        Dim currentButton As Infragistics.Win.Misc.UltraButton

        Try
            '-------------
            currentButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Select Case currentButton.Name
                Case Me.UltraButton_IZMJENA_STANJA_SKLADISTA.Name
                    Call StartOption_IZMJENA_STANJA_SKLADISTA()
                Case Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.Name
                    Call StartOption_IZMJENA_ODABRANI_NORMATIV()
                Case Me.UltraButton_OK.Name
                    Call StartOption_OK()
                Case Me.UltraButton_Cancel.Name
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user type a new stock level and passes it to CurrentObj.Set_STANJE_SKLADISTA_New,
    ''' then refreshes the grid and the calculated labels. The option is refused with an error
    ''' message when var_Kolicina_UTROSAK_RACUNI is exactly zero.
    ''' </summary>
    Private Sub StartOption_IZMJENA_STANJA_SKLADISTA()

        Try
            '------------
            Dim var_NewStanjeSkladista As Double
            '-----------------

            If CurrentObj.var_Kolicina_UTROSAK_RACUNI = 0 Then
                '---- NEMA UTROSAKA IZ RACUNA - OBAVI POPUP PORUKU -------------

                Dim frm = New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_AutoNormativ_MsgBox_Error_NemaUtroskaRacuna, Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Exit Sub
            End If

            ' A result equal to var_Enum_KEYBOARD_NR_CANCELED is treated as cancelled input and
            ' leaves everything unchanged.
            var_NewStanjeSkladista = mod_Input_INSERT_DOUBLE(-1, mod_LANGUAGE_NEW.frm_AutoNormativ_Keyboard_UnosStanjaSkladista, False)

            If var_NewStanjeSkladista = var_Enum_KEYBOARD_NR_CANCELED Then
                Exit Sub
            End If

            'ne smije biti veci od max stanja - OBAVI POPUP PORUKU
            If var_NewStanjeSkladista > CurrentObj.var_STANJE_SKLADISTA_MAX Then

                ' Only the upper bound is checked, and a value equal to the maximum is accepted.
                ' With a maximum of 12.5, entering 13 shows the message ending in "(12.50)!" and
                ' nothing changes, while 12.5 goes through.
                Dim frm = New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_AutoNormativ_MsgBox_Error_StanjeSkladVeceOdMax & " (" & CurrentObj.var_STANJE_SKLADISTA_MAX.ToString("####,##0.00") & ")!", Enum_MessageBox.MSG_ERROR)
                frm.ShowDialog()
                Exit Sub
            End If

            ' The new level goes to CurrentObj first; UpdateData then commits pending grid changes
            ' before the labels are read again.
            CurrentObj.Set_STANJE_SKLADISTA_New(var_NewStanjeSkladista)

            UltraGrid_Main.UpdateData()

            ' CloseWithoutAsk is cleared only after this refresh succeeds, so a rejected,
            ' cancelled or failed entry leaves the close prompt as it was.
            lbl_calc_utrosak_po_racunima.Text = CurrentObj.Calc_Kolicina_UTROSAK_RACUNI_FromNormativi.ToString("####,##0.00")
            lbl_calc_stanje_skladista.Text = CurrentObj.Calc_STANJE_SKLADISTA.ToString("###,##0.000")

            '----------
            CloseWithoutAsk = False
            '----------
        Catch ex As Exception

            ' Errors in this option are shown to the user as well as logged, unlike the setup
            ' handlers, which only log.
            Dim frm = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595009" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sets a new quota for the active grid row. The row's new consumption is the quota times the
    ''' row's sold quantity: a quota of 0.02 on 150 sold units gives 3 in new_utrosena_sirovina. No
    ''' active row, or a cancelled input, leaves everything unchanged.
    ''' </summary>
    Private Sub StartOption_IZMJENA_ODABRANI_NORMATIV()

        Try

            '----------------------
            Dim var_normativ_promjena As Double
            Dim i_row As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim var_no As Double
            Dim var_prodana_kolicina As Double
            '--------------------------
            If (Me.UltraGrid_Main.ActiveRow Is Nothing) Then
                Exit Sub
            End If
            '--------- IZMJENA -------------

            i_row = Me.UltraGrid_Main.ActiveRow

            var_no = mod_convert_data_DB_To_APP_Get_DOUBLE(i_row.Cells("new_normativ").Value)
            ' The sold quantity is read before the input box opens and is reused in the product
            ' written below.
            var_prodana_kolicina = mod_convert_data_DB_To_APP_Get_DOUBLE(i_row.Cells("prodana_kolicina").Value)

            '----------
            var_normativ_promjena = mod_Input_INSERT_DOUBLE(-1, mod_LANGUAGE_NEW.frm_AutoNormativ_Keyboard_UnosNormativa, False)
            '----------

            If var_normativ_promjena = var_Enum_KEYBOARD_NR_CANCELED Then
                Exit Sub
            End If

            '---- SETIRAJ NOU VRIJEDNOST ZA NEW_NORMATIV ------

            i_row.Cells("new_normativ").Value = var_normativ_promjena
            ' Both cells are written into the bound row, which is where StartOption_OK later reads
            ' new_normativ for saving.
            i_row.Cells("new_utrosena_sirovina").Value = var_normativ_promjena * var_prodana_kolicina

            '----------
            CloseWithoutAsk = False
            ' The flag is cleared before recalculation, so even if Recalculate throws, the edited
            ' cells count as unsaved and closing will prompt.
            CurrentObj.Recalculate_NEW_STANJE_SKLADISTA_I_UTROSAK_SIROVINA()

            lbl_calc_utrosak_po_racunima.Text = CurrentObj.Calc_Kolicina_UTROSAK_RACUNI_FromNormativi.ToString("####,##0.00")
            lbl_calc_stanje_skladista.Text = CurrentObj.Calc_STANJE_SKLADISTA.ToString("###,##0.000")

            ' UpdateData commits the cell changes to the bound rows after the labels have been
            ' refreshed.
            UltraGrid_Main.UpdateData()
        Catch ex As Exception
            Dim frm = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595010" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Saves the quotas and closes with OK. Is_DIRTY is read once: when it is True the user must
    ''' confirm, and declining leaves the form open. When nothing is dirty the form closes with OK
    ''' without touching the database.
    ''' </summary>
    Private Sub StartOption_OK()
        Try
            'promjeni sve normative za LOKACIJA SKLADISTA 
            Dim var_USTRCD As Integer
            Dim var_SirovinaID As Integer
            Dim var_ArticleID As Integer
            Dim var_DIRTY As Boolean

            Dim var_Normativ_New As Double

            '------------
            var_DIRTY = CurrentObj.Is_DIRTY
            '-------------------------

            If var_DIRTY = True Then
                Dim frm2 = New frm_Pub_MESSAGEBOX(mod_LANGUAGE_NEW.frm_AutoNormativ_MsgBox_Ask, Enum_MessageBox.MSG_QUESTION)
                frm2.ShowDialog()
                If frm2.DialogResult <> System.Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
            End If

            If var_DIRTY = True Then
                '-------------------
                '--------- UPDATE NORMATIVS ----------------

                For Each item As System.Data.DataRowView In CurrentObj.Normativi_DView
                    ' Every row in the view is written, not only the changed ones, using its
                    ' normativ_ID, ArticleID, SirovinaID and new_normativ. Rows are written one at
                    ' a time, so an exception midway leaves the earlier rows already updated.
                    var_SirovinaID = mod_convert_data_DB_To_APP_Get_INTEGER(item.Item("SirovinaID"))
                    var_ArticleID = mod_convert_data_DB_To_APP_Get_INTEGER(item.Item("ArticleID"))
                    var_USTRCD = mod_convert_data_DB_To_APP_Get_INTEGER(item.Item("normativ_ID"))

                    var_Normativ_New = mod_convert_data_DB_To_APP_Get_DOUBLE(item.Item("new_normativ"))

                    'UPDATE
                    var_DatabaseObject.DBase_Update_NORMATIVI(var_USTRCD, var_ArticleID, var_SirovinaID, var_Normativ_New)

                    ' One activity entry is logged per written row, each carrying the raw-material
                    ' name, so saving a view of five rows produces five entries with the same
                    ' text.
                    mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.ADMIN_NORMATIV_AUTO_IZMJENA, mod_LANGUAGE_NEW.str_ActLog_AUTO_IZMJENA_NORMATIVA_SIROVINE, CurrentObj.Obj_Sirovina_Info_Full.SirovinaObj.Naziv)
                Next

                ' DialogResult is set only once every row is written, so a failed write shows its
                ' error and leaves the form open with its values. CloseWithoutAsk must be True
                ' before that close, or FormClosing would ask about unsaved changes after a
                ' save.
                CloseWithoutAsk = True
                Me.DialogResult = System.Windows.Forms.DialogResult.OK

            Else
                '------------

                CloseWithoutAsk = True
                ' The flag is set to True here as well, so a form whose edits Is_DIRTY does not
                ' report closes without the prompt.
                Me.DialogResult = System.Windows.Forms.DialogResult.OK

            End If

        Catch ex As Exception
            ' CloseWithoutAsk is not reset on failure, so a later close after a failed save still
            ' prompts about unsaved changes.
            Dim frm = New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34595011" & vbNewLine & ex.ToString)
        End Try

    End Sub


End Class
