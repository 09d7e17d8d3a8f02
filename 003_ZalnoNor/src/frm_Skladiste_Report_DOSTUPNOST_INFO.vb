''' <summary>
''' A dialog that lists, for each raw material on a bill, its stock, the quantity the bill needs and
''' the stock left afterwards, then lets the user confirm closing the bill or cancel. The
''' constructor stores the mode, styles the controls and sets fixed texts. SetData binds a report
''' object, fills the counts and the main message, and decides per mode whether closing is offered.
''' On load, rows whose remaining stock is negative are recoloured, so this only has an effect if
''' SetData has bound rows before the form is shown. OK comes from F9 or the close-bill button and
''' Cancel from Escape or the cancel button, and each handler logs its exceptions under its own
''' numeric code instead of passing them on.
''' </summary>
Public Class frm_Skladiste_Report_DOSTUPNOST_INFO

    ''' <summary>
    ''' Mode fixed at construction; SetData reads it to pick the close option and the hint text, and
    ''' KeyDown reads it to decide whether F9 may return OK.
    ''' </summary>
    Private Enum_UseIndex As mod_CONSTANTS.Enum_ProvjeraDostupnostiSkladista
    ''' <summary>
    ''' Set to True only in SetData, in MANJE_OD_NULE_BEZ_ZAKLJUCKA mode when no material is
    ''' unavailable; it stays False in every other case.
    ''' </summary>
    Private bCloseBillOffered As Boolean = False
    ''' <summary>
    ''' InitializeComponent has to run first because Display_GUI and SetAllStaticStrings both use
    ''' the designer controls; if any step throws, the error is logged and the form is returned only
    ''' partly set up.
    ''' </summary>
    Public Sub New(ByVal in_Enum_UseIndex As mod_CONSTANTS.Enum_ProvjeraDostupnostiSkladista)
        Try
            Me.InitializeComponent()
            Enum_UseIndex = in_Enum_UseIndex
            ' Styling comes before the texts; the button visibility set here can later be narrowed
            ' by SetData, which runs after construction.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056700" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colours the rows that are bound when the form first loads; if the data changes later,
    ''' RedisplayGridBasedOnValues is public and has to be called again.
    ''' </summary>
    Private Sub frm_check_skladiste_for_bill_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call RedisplayGridBasedOnValues()

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056701" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_check_skladiste_for_bill_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' In INFO_ONLY mode, or in MANJE_OD_NULE_BEZ_ZAKLJUCKA mode while some material is
            ' missing, F9 does nothing and only Escape closes the form.
            Select Case e.KeyCode
                Case Keys.F9
                    ' F9 returns OK in MANJE_OD_NULE_SA_ZAKLJUCKOM mode, and in
                    ' MANJE_OD_NULE_BEZ_ZAKLJUCKA mode when SetData offered closing the bill.
                    If Enum_UseIndex = mod_CONSTANTS.Enum_ProvjeraDostupnostiSkladista.MANJE_OD_NULE_SA_ZAKLJUCKOM OrElse bCloseBillOffered Then
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    End If
                Case Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056702" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colours each row from its STANJE_NAKON_RACUNA value; only a strictly negative value counts
    ''' as a shortage, so -0.5 gets the error colour while 0 and 3.25 get the normal colour.
    ''' </summary>
    Public Sub RedisplayGridBasedOnValues()
        Try
            Dim iCnt As Integer
            Dim dSTANJE_NAKON_RACUNA As Double
            ' Both branches set the colour, so running this again after the values change leaves
            ' no error colour behind on rows that are no longer short.
            For iCnt = 0 To UltraGrid_Main.Rows.Count - 1
                dSTANJE_NAKON_RACUNA = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.Rows(iCnt).Cells("STANJE_NAKON_RACUNA").Value)
                If dSTANJE_NAKON_RACUNA < 0.0 Then
                    'ERROR SKLADISTE/SIROVINA NE PODPISUJE
                    UltraGrid_Main.Rows(iCnt).Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_Error_ForeColor

                Else

                    UltraGrid_Main.Rows(iCnt).Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
                End If
            Next
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056703" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' lbl_main and lab_F_options are emptied here because their text depends on the data and the
    ''' mode, and SetData fills them in later.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try
            Me.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_Caption

            Me.lbl_main.Text = ""
            Me.lbl_description.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_Lbl_Description

            Me.lbl_stat_1.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_LblStat_1
            Me.lbl_stat_2.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_LblStat_2
            Me.lbl_stat_3.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_LblStat_3
            Me.UltraButton_CloseBill.Text = mod_LANGUAGE.str_Btn_ZAKLJUCAK_RACUNA

            Me.lab_F_options.Text = ""

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056704" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binding the DataTable raises the grid's InitializeLayout, which lays out the columns. The
    ''' three counts are written straight into label texts.
    ''' </summary>
    Public Sub SetData(ByVal Inobj As cls_sklad_REPORT_Dostupnost_Info)
        Try
            UltraGrid_Main.DataSource = Inobj.Sirovine_Stanje_DTable


            Me.lbl_sirovine_nr_total.Text = Inobj.Broj_Sirovina_TOTAL
            Me.lbl_sirovine_nr_dostupni.Text = Inobj.Broj_Sirovina_DOSTUPNI
            Me.lbl_sirovine_nr_nedostupni.Text = Inobj.Broj_Sirovina_NEDOSTUPNI

            ' Colours are only changed for nonzero counts; a zero count keeps the style set in
            ' Display_GUI. Example: total 5, available 5, unavailable 0 gives the available label
            ' the OK colour, leaves the unavailable label unchanged, and shows the DOSTUPNI main
            ' message in the OK colour.
            If Inobj.Broj_Sirovina_NEDOSTUPNI <> 0 Then
                Me.lbl_sirovine_nr_nedostupni.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If
            If Inobj.Broj_Sirovina_DOSTUPNI <> 0 Then
                Me.lbl_sirovine_nr_dostupni.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            End If


            If Inobj.Broj_Sirovina_NEDOSTUPNI <> 0 Then

                Me.lbl_main.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_Lbl_Main_NEDOSTUPNI
                Me.lbl_main.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            Else
                Me.lbl_main.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_Lbl_Main_DOSTUPNI
                Me.lbl_main.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

            End If


            ' Example: with two unavailable materials, INFO_ONLY and MANJE_OD_NULE_BEZ_ZAKLJUCKA
            ' both hide the button and show the info-only hint, while MANJE_OD_NULE_SA_ZAKLJUCKOM
            ' still offers closing. With none unavailable, both MANJE_OD_NULE modes offer it.
            Select Case Enum_UseIndex
                Case mod_CONSTANTS.Enum_ProvjeraDostupnostiSkladista.INFO_ONLY
                    Me.UltraButton_CloseBill.Visible = False
                    Me.lab_F_options.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_F_Option_INFO_ONLY

                Case mod_CONSTANTS.Enum_ProvjeraDostupnostiSkladista.MANJE_OD_NULE_BEZ_ZAKLJUCKA
                    If Inobj.Broj_Sirovina_NEDOSTUPNI = 0 Then
                        bCloseBillOffered = True
                        ' On the PC program type the button stays hidden, as Display_GUI left it,
                        ' and closing is reached through F9, which the hint label shows.
                        If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                            Me.UltraButton_CloseBill.Visible = True
                        End If
                        Me.lab_F_options.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_F_Option_CLOSE_BILL
                    Else
                        Me.UltraButton_CloseBill.Visible = False
                        Me.lab_F_options.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_F_Option_INFO_ONLY
                    End If
                Case mod_CONSTANTS.Enum_ProvjeraDostupnostiSkladista.MANJE_OD_NULE_SA_ZAKLJUCKOM
                    If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM <> Enum_PROGRAM_TYPE.PC Then
                        Me.UltraButton_CloseBill.Visible = True
                    End If

                    Me.lab_F_options.Text = mod_LANGUAGE.frmSklad_ProvjeraDostupnosti_F_Option_CLOSE_BILL


            End Select


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056705" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin styles, then picks one of two layouts by program type: keyboard for PC,
    ''' on-screen buttons otherwise.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_3)

            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sirovine_nr_total)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sirovine_nr_dostupni)
            Call SET_GUI_FORMS_LABEL_MAIN(Me.lbl_sirovine_nr_nedostupni)


            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)


            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_CloseBill)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)


            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            ' On PC the grid fills the form and every button is hidden, so the F-key label is the
            ' only guide. Otherwise the buttons are shown and the label is hidden, which means the
            ' hint text from SetData is seen only on PC.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = Windows.Forms.DockStyle.Fill
                Me.UltraButton_CloseBill.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.lab_F_options.Visible = True

            Else
                Me.UltraButton_CloseBill.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.lab_F_options.Visible = False
            End If


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056706" & vbCrLf & ex.ToString)
        End Try
    End Sub


#Region "Button Handlers"

    ''' <summary>
    ''' One handler serves all four navigation buttons; the pressed button's Name is what the grid
    ''' helper receives, so renaming these buttons changes its input.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click
        Try
            Dim uBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, uBtn.Name)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056707" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Returns OK with no further check; the button's visibility, set in Display_GUI and SetData,
    ''' is the only thing that controls when this can happen.
    ''' </summary>
    Private Sub UltraButton_CloseBill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_CloseBill.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056708" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056709" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region
#Region "Grid Handlers"
    ''' <summary>
    ''' Selects the newly active row so the highlight follows both the navigation buttons and
    ''' clicks.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056710" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hides every column first, then sets up the five named columns with header text, format,
    ''' width and alignment; the last argument counts 0 to 4 across them. The names must match the
    ''' columns of the bound DataTable, and STANJE_NAKON_RACUNA is also read by
    ''' RedisplayGridBasedOnValues.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            'Set all columns to visible false
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
            ' Two header lines are needed because the three quantity headers join two strings with
            ' vbCrLf. N4 shows those quantities with four decimals.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", mod_LANGUAGE.str_GridHeader_NAZIV_SIROVINE, "", 210, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", mod_LANGUAGE.str_GridHeader_JMJ, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "STANJE_SKLADISTA", mod_LANGUAGE.str_GridHeader_STANJE_SKLADISTA_1 & vbCrLf & mod_LANGUAGE.str_GridHeader_STANJE_SKLADISTA_2, "N4", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "KOLICINA_ZA_RACUN", mod_LANGUAGE.str_GridHeader_KOLICINA_ZA_RACUN_1 & vbCrLf & mod_LANGUAGE.str_GridHeader_KOLICINA_ZA_RACUN_2, "N4", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "STANJE_NAKON_RACUNA", mod_LANGUAGE.str_GridHeader_STANJE_NAKON_RACUNA_1 & vbCrLf & mod_LANGUAGE.str_GridHeader_STANJE_NAKON_RACUNA_2, "N4", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)


        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("45056711" & vbCrLf & ex.ToString)
        End Try
    End Sub


#End Region

End Class
