' Shows one order record in a dialog that the user can only read. The constructor styles the
' controls and loads the captions. A caller then passes the order to SetData, which fills the
' value labels and binds the order's article table to the grid. Binding raises InitializeLayout,
' which hides every column and then shows a fixed set of nine. The program type decides the
' layout: PC mode gives the grid the whole form and shows an F-key hint, while other modes use
' on-screen buttons to move through the grid and close the form. Each handler logs exceptions
' under its own numeric code and does not rethrow them.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid


Public Class frm_Manag_NARUDZBA_Item


    ''' <summary>
    ''' Holds the order last passed to SetData. It is Nothing until SetData runs.
    ''' </summary>
    Public CurrentNarudzbaItem As cls_man_NARUDZBA_Full


    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Both calls use controls that InitializeComponent creates, so they must come after
            ' it.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            ' The error is logged and swallowed, so the form can still open with only part of its
            ' styling or captions applied.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34012000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_narudzbe_detalji_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Keys that are not listed do nothing. F10 and F11 open the shared calculator and
            ' calendar modally, and this form stays open behind them.
            Select Case e.KeyCode
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                    Exit Sub
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                    Exit Sub
                Case Keys.Escape
                    ' On a form shown with ShowDialog, setting DialogResult closes the form and
                    ' returns Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34012001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills only the static caption labels from the language module. SetData fills the value
    ''' labels next to them.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = mod_LANGUAGE.str_frm_NarDetalji_Caption
            lbl_stat1.Text = mod_LANGUAGE.str_PT_SISTEMSKI_BROJ
            lbl_stat2.Text = mod_LANGUAGE.str_PT_DNEVNI_BROJ
            lbl_stat3.Text = mod_LANGUAGE.str_PT_KONOBAR
            lbl_stat4.Text = mod_LANGUAGE.str_PT_VRIJEME
            lbl_stat5.Text = mod_LANGUAGE.str_PT_STOL
            lbl_stat6.Text = mod_LANGUAGE.str_PT_IZNOS
            lbl_stat7.Text = mod_LANGUAGE.str_PT_KASA
            lbl_stat9.Text = mod_LANGUAGE.str_PT_TIP_AKCIJE
            lbl_stat10.Text = mod_LANGUAGE.str_PT_IZNOS_BEZ_POPUSTA
            lbl_stat11.Text = mod_LANGUAGE.str_PT_POSTOTAK_POPUSTA
            lab_F_options.Text = mod_LANGUAGE.str_frm_NarDetalji_Foptions
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34012003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Stores the order, copies its fields into the labels, and then sets the grid's DataSource to
    ''' the order's article table, which triggers the column setup in InitializeLayout. The amount
    ''' format "####,##0.00" always shows two decimals and groups thousands, so 1234.5 becomes
    ''' 1,234.50, using the current culture's separators.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_man_NARUDZBA_Full)
        Try
            CurrentNarudzbaItem = inObj
            lbl_sys_broj.Text = CurrentNarudzbaItem.Broj_Total
            lbl_dnevni_broj.Text = CurrentNarudzbaItem.Broj_Dnevni
            lbl_konobar.Text = CurrentNarudzbaItem.Konobar_Name
            ' The pattern uses a 24-hour clock, so a time of 3:05 PM shows as 15:05:00.
            lbl_vrijeme.Text = CurrentNarudzbaItem.Vrijeme.ToString("dd.MM.yyyy HH:mm:ss")
            lbl_stol.Text = CurrentNarudzbaItem.Stol_Name
            lbl_ukupno.Text = CurrentNarudzbaItem.Total_Ukupno.ToString("####,##0.00")
            ' The discount gets a percent suffix, so a value of 10 shows as "10.00 (%)".
            lbl_popust.Text = CurrentNarudzbaItem.Total_Popust.ToString("####,##0.00") & " (%)"
            lbl_iznos_bez_popusta.Text = CurrentNarudzbaItem.Total_Bez_Popusta.ToString("####,##0.00")
            lbl_kasa.Text = CurrentNarudzbaItem.Kasa_Name

            lbl_tip_akcije.Text = CurrentNarudzbaItem.str_ACTION_TYPE
            ' The action text is compared with the localized insert string. An insert gets the OK
            ' colour, and any other value, including an empty one, gets the error colour. The
            ' match works only when the action text was produced in the same language as the
            ' current language module.
            If CurrentNarudzbaItem.str_ACTION_TYPE = mod_LANGUAGE.str_LogOrders_INSERT Then
                lbl_tip_akcije.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            Else
                lbl_tip_akcije.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
            End If

            'SetUP ULTRA-GRID
            UltraGrid_Main.DataSource = CurrentNarudzbaItem.ArticleDTable_Full
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34012004" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "SUPPORT ROUTINES"
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat1)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat2)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat3)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat4)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat5)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat6)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat7)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat9)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat10)
            SET_GUI_FORMS_LABEL_STATIC2(lbl_stat11)

            SET_GUI_FORMS_LABEL_MAIN(lbl_sys_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_dnevni_broj)
            SET_GUI_FORMS_LABEL_MAIN(lbl_konobar)
            SET_GUI_FORMS_LABEL_MAIN(lbl_vrijeme)
            SET_GUI_FORMS_LABEL_MAIN(lbl_stol)
            SET_GUI_FORMS_LABEL_MAIN(lbl_ukupno)
            SET_GUI_FORMS_LABEL_MAIN(lbl_kasa)
            SET_GUI_FORMS_LABEL_MAIN(lbl_tip_akcije)
            SET_GUI_FORMS_LABEL_MAIN(lbl_popust)
            SET_GUI_FORMS_LABEL_MAIN(lbl_iznos_bez_popusta)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' In PC mode the grid docks to fill the form, the touch buttons are hidden and the
            ' F-key hint is shown. Other program types show the buttons and hide the hint. The key
            ' shortcuts work in both modes.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34012005" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "ULTRA-GRID-MAIN"
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selects the newly activated row, so the row moved to by a key or a navigation button
            ' is also highlighted.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34012010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is hidden and made read-only first, so only the nine columns set up
            ' below appear. Any other column in the bound table stays hidden.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)       'Sakrij i onemoguci sve kolone

            ' Two header lines give longer localized captions room to wrap.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            ' The last argument runs from 0 to 8 in the order the columns are listed. Only price,
            ' quantity, discount and amount pass "N2", the two-decimal numeric format string. The
            ' other columns pass an empty format.
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 40, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 180, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_napomena", str_GridHeader_NAPOMENA, "", 150, HAlign.Left, HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_ar_cijena", str_GridHeader_CIJENA, "N2", 70, HAlign.Right, HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_kolicina", str_GridHeader_KOLICINA, "N2", 50, HAlign.Right, HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_popust", str_GridHeader_POP, "N2", 50, HAlign.Right, HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_iznos", str_GridHeader_IZNOS, "N2", 70, HAlign.Right, HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_slijed", str_GridHeader_SLIJED, "", 40, HAlign.Right, HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "mi_oznaka", str_GridHeader_MJ_IZDAVANJA, "", 100, HAlign.Right, HAlign.Right, 8)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34012011" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "ULTRA-BUTTONS"
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
           UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_page_down.Click

        Try
            Dim inGrid As Infragistics.Win.Misc.UltraButton
            inGrid = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper receives the button's Name, so renaming any of the four navigation
            ' buttons changes the value it gets.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, inGrid.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34012008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click
        Try
            Dim inBTN As Infragistics.Win.Misc.UltraButton
            inBTN = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The action is chosen by control name. Only the Cancel button is wired to this
            ' handler, and any other name falls through to the empty Case Else and does nothing.
            Select Case inBTN.Name
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Else

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("34012009" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


End Class
