Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

' =====================================================================================================
' frm_Manag_RACUN_List: the bill list of the bill-editing options (written from its callers:
' UserControl_ADMINISTRATOR.EndManagementService STORNIRANJE / IZMJENA_PLACANJA / KARTICNO_PLACANJE, UserControl_KONOBAR_PC.MenusOrderCreateCancel and
' UserControl_KONOBAR_TOUCH.MenuOptions STORNIRANJE / IZMJENA_PLACANJA / UCITAVANJE_STORNO_RACUNA, Module1 KARTICNO_PLACANJE).
' Its designer is the one of frm_Manag_NAPOJNICA_Dostava_Odabranih; its texts are frmManag_ChPayType_* and
' frm_Kon_ListaRacuna_* of mod_LANGUAGE. Bills are written and fiscalized through mod_ZAKLJUCAK
' (mod_Zakljucak_SNIMI_I_FISKALIZIRAJ_RACUN) and printed through mod_Zakljucak_StartOption_TISAK_RACUNA.
' =====================================================================================================
''' <summary>
''' Modal list of bills for one editing option (Enum_UredivanjeRacunaIndex): F4 reverses the active bill,
''' F2 reverses it and issues it again with another payment type, F7 hands the active bill back to the caller
''' (DialogResult Retry, var_Sel_BillObj), F5 charges it on the card terminal. Call SetData before showing it.
''' </summary>
Public Class frm_Manag_RACUN_List

#Region "DEFINIRANJE VARIJABLI ZA OVU FORMU"

    ''' <summary>
    ''' Tells the waiter part from the admin part; SetAllStaticStrings reads it on Load to choose
    ''' the title of the non-card options, so the caller must set it before the form is shown.
    ''' </summary>
    Public Enum_UserIndex As Enum_USER_WORK_INDEX
    ''' <summary>
    ''' Picks the list's editing option. KeyDown and StartOption_AKCIJA dispatch on it, and
    ''' SetAllStaticStrings uses it to label lab_F_options_1 and UltraButton_Akcija. Set it before
    ''' showing the form, since the labels are written only on Load.
    ''' </summary>
    Public Enum_UredivanjeRacunaIndex As Enum_UREDIVANJE_RACUNA_INDEX
    ''' <summary>The waiter working the list (waiter part); Nothing in the admin part.</summary>
    Public KonobarObj As cls_osn_KONOBAR_Item = Nothing
    ''' <summary>The bill chosen with F7 (UCITAVANJE_STORNO_RACUNA); read by the caller on DialogResult Retry.</summary>
    Public var_Sel_BillObj As cls_main_RACUN = Nothing

    ''' <summary>
    ''' The list object given to SetData; its DataTable holds every bill row, and its DataView, with
    ''' the current sort, is the grid's source. Totals, sorting, reversal checks and added rows all
    ''' work on this object, so SetData must run before any of them.
    ''' </summary>
    Private VarCurObj As cls_preg_Racuni_MAIN
    ''' <summary>
    ''' The layout that the next StartOption_PRIKAZ call will apply, not the one on screen: PRIKAZ
    ''' applies the layout named here, then moves this field one step on.
    ''' </summary>
    Private enum_RacuniListView As Enum_Racuni_View_Index
    ''' <summary>Bills reversed while the list is open (their rz_id_pk).</summary>
    Private var_Stornirani_IDs As New List(Of Integer)
#End Region

#Region "INIT"
    ''' <summary>
    ''' Builds the controls, then styles them for PC or touch. The border follows the toolbar
    ''' setting: FixedSingle when it is on, None when it is off.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            ' Display_GUI runs before the caller can set the public fields, so it only reads
            ' configuration and skin values, never the editing option or the waiter.
            Display_GUI()
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Else
                FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893000" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "EVENTI FORME"
    ''' <summary>
    ''' Writes the option-dependent texts, then moves to the last grid row. The caller has already
    ''' set the fields and called SetData by this point.
    ''' </summary>
    Private Sub frm_Manag_RACUN_List_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()
            ' BeginUpdate and EndUpdate wrap the move, so the grid draws once instead of after
            ' each change.
            UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            ' Makes the last row of the root band active. With the default sort by bill number,
            ' that is the highest number, which is also the row SetData activated.
            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInRootBand)
            UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keys as the frm_Kon_ListaRacuna_Fopt_* texts name them; each editing key works only in its own option.
    ''' </summary>
    Private Sub frm_Manag_RACUN_List_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        ' Keys left out here do nothing. An editing key pressed under another option also does
        ' nothing, so F4 cannot reverse a bill in the card-payment list.
        Try
            Select Case e.KeyCode
                Case Keys.F1
                    StartOption_PRETRAGA()
                Case Keys.F2
                    If Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.IZMJENA_PLACANJA Then StartOption_AKCIJA()
                Case Keys.F4
                    If Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.STORNIRANJE Then StartOption_AKCIJA()
                Case Keys.F5
                    If Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.KARTICNO_PLACANJE Then StartOption_AKCIJA()
                Case Keys.F7
                    If Enum_UredivanjeRacunaIndex = Enum_UREDIVANJE_RACUNA_INDEX.UCITAVANJE_STORNO_RACUNA Then StartOption_AKCIJA()
                Case Keys.F9
                    StartOption_PRIKAZ()
                ' Enter opens the active bill's details. It does not run the option's action.
                Case Keys.Enter
                    StartOption_DETALJI_RACUNA()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                ' Setting DialogResult closes the modal form; var_Sel_BillObj stays Nothing.
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "LANGUAGE"
    ''' <summary>
    ''' The title and hints depend on both Enum fields and on KonobarObj, so this must run after the
    ''' caller has set them. Load calls it for that reason.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            ' The card-payment list always gets its own title. Every other option uses the waiter
            ' title for KONOBAR and the admin title for anyone else.
            Select Case Enum_UredivanjeRacunaIndex
                Case Enum_UREDIVANJE_RACUNA_INDEX.KARTICNO_PLACANJE
                    Me.Text = frmManag_ChPayType_MAIN_STRING_KARTICNO_PLACANJE
                Case Else
                    If Enum_UserIndex = Enum_USER_WORK_INDEX.KONOBAR Then
                        Me.Text = frm_Kon_ListaRacuna_MainLabel
                    Else
                        Me.Text = frmManag_ChPayType_MAIN_STRING
                    End If
            End Select
            lbl_main_description.Text = Me.Text
            ' With a waiter, the second headline shows the name in brackets, for example "( Ana
            ' )"; without one it is empty.
            If KonobarObj Is Nothing Then lbl_rest_description.Text = "" Else lbl_rest_description.Text = "( " & KonobarObj.Naziv & " )"

            lbl_Stat1.Text = str_PT_UKUPNO_RACUNI
            lbl_Stat2.Text = frmManag_ChPayType_NumberOf

            ' An option outside these four leaves the action label and button text as the designer
            ' set them.
            Select Case Enum_UredivanjeRacunaIndex
                Case Enum_UREDIVANJE_RACUNA_INDEX.STORNIRANJE
                    lab_F_options_1.Text = frm_Kon_ListaRacuna_Fopt_STORNIRANJE
                    UltraButton_Akcija.Text = str_Btn_STORNIRANJE_RACUNA
                Case Enum_UREDIVANJE_RACUNA_INDEX.IZMJENA_PLACANJA
                    lab_F_options_1.Text = frm_Kon_ListaRacuna_Fopt_IZMJENA_PLACANJA
                    UltraButton_Akcija.Text = str_Btn_IZMJENA_VRSTE_PLACANJA
                Case Enum_UREDIVANJE_RACUNA_INDEX.UCITAVANJE_STORNO_RACUNA
                    lab_F_options_1.Text = frm_Kon_ListaRacuna_Fopt_STORNO_TO_SELECT
                    UltraButton_Akcija.Text = str_Btn_STORNO_TO_SELECT
                Case Enum_UREDIVANJE_RACUNA_INDEX.KARTICNO_PLACANJE
                    lab_F_options_1.Text = frmManag_ChPayType_Fopt_CUSTOM_POKRENI_PLACANJE_KARTICOM
                    UltraButton_Akcija.Text = str_Btn_POKRENI_PLACANJE_KARTICOM
            End Select
            lab_F_options_2.Text = frm_Kon_ListaRacuna_Fopt_DEFAULT

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            UltraButton_PregledSadrzaja.Text = str_Btn_DETALJI_RACUNA
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SET VALUES"
    ''' <summary>
    ''' Binds the grid to the list's view (sorted by bill number) and activates the last bill.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_preg_Racuni_MAIN)
        ' Keeps the list object for every later step, binds the grid to its view and applies the
        ' bill-number sort before computing totals and activating the last row.
        Try
            VarCurObj = InObj
            UltraGrid_Main.DataSource = VarCurObj.ListaRacuna_DView
            ' Index 1 maps to rz_broj in Apply_SortByCurrentIndex, so the list always opens sorted
            ' by bill number.
            VarCurObj.SortBy_Index = 1
            Call Apply_SortByCurrentIndex()
            Call UpdateDisplay_TOTALS()
            ' An empty list activates nothing, so ActiveRow stays Nothing and the actions return
            ' at once.
            If UltraGrid_Main.Rows.Count <> 0 Then
                UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activated = True
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>Total and number of the bills in the list (all rows of the table).</summary>
    Private Sub UpdateDisplay_TOTALS()
        ' The sum is taken from the table, not the view. Rows added by Lista_Add_RACUN, reversals
        ' included, count at once; a reversal's negative amount lowers the total.
        Try
            VarCurObj.TOT_Total_RACUNI = 0
            For Each r As DataRow In VarCurObj.ListaRacuna_DTable.Rows
                ' Values are converted through the DB-to-app helper for each row, not cast
                ' directly.
                VarCurObj.TOT_Total_RACUNI += mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rz_iznos"))
            Next
            ' The format groups thousands and keeps two decimals: 1234.5 shows as "1,234.50" with
            ' the current culture's separators.
            lbl_TOTAL_RACUNI.Text = VarCurObj.TOT_Total_RACUNI.ToString("####,##0.00")
            lbl_BROJ_RACUNA.Text = VarCurObj.ListaRacuna_DTable.Rows.Count.ToString
            ' The caption counts grid rows and the label above counts table rows. Both are
            ' recomputed after each added bill.
            UltraGrid_Main.Text = frmManag_ChPayType_GridCaption & ":  " & UltraGrid_Main.Rows.Count
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893006" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SORT"
    ''' <summary>
    ''' The choices for the sort dialog: SortIndex is the key that Apply_SortByCurrentIndex maps to
    ''' a column, and SortByName is the text shown. Keys 4 and 5 are not offered.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable
        Dim retDT As New DataTable
        retDT.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        retDT.Columns.Add("SortByName", Type.GetType("System.String"))
        retDT.Rows.Add(1, str_SortBy_BROJEVI_RACUNA)
        retDT.Rows.Add(2, str_SortBy_VRSTE_PLACANJA)
        retDT.Rows.Add(3, str_SortBy_IZNOS)
        retDT.Rows.Add(6, str_SortBy_TVRTKA)
        retDT.Rows.Add(7, str_SortBy_OSOBA)
        Return retDT
    End Function

    ''' <summary>
    ''' Maps SortBy_Index to a view column and updates the sort label. The DataView reorders the
    ''' bound grid by itself.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            Dim v_sort As String = ""
            Dim v_desc As String = ""
            Select Case VarCurObj.SortBy_Index
                Case 1 : v_sort = "rz_broj" : v_desc = str_SortBy_BROJEVI_RACUNA
                Case 2 : v_sort = "np_name" : v_desc = str_SortBy_VRSTE_PLACANJA
                Case 3 : v_sort = "rz_iznos" : v_desc = str_SortBy_IZNOS
                Case 6 : v_sort = "tv_ime" : v_desc = str_SortBy_TVRTKA
                Case 7 : v_sort = "na_ime" : v_desc = str_SortBy_OSOBA
                ' An unknown index leaves the view's sort, the stored description and the label
                ' unchanged.
                Case Else : Exit Sub
            End Select
            ' Sorting is ascending on a single column; for example, index 3 sorts "rz_iznos" from
            ' the smallest amount to the largest.
            VarCurObj.ListaRacuna_DView.Sort = v_sort
            VarCurObj.SortBy_Description = str_REDOSLIJED & " " & v_desc
            lbl_SortByDescription.Text = VarCurObj.SortBy_Description
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "GUI"
    ''' <summary>
    ''' Applies the skin to every label, the grid and each button, then shows either the PC layout
    ''' or the touch layout.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_rest_description)
            SET_GUI_FORMS_LABEL_SORTBY(lbl_SortByDescription)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_RACUNI)
            SET_GUI_FORMS_LABEL_MAIN(lbl_BROJ_RACUNA)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Akcija)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prikaz)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledSadrzaja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' PC: F-key hints, no touch buttons; touch: the reverse (as the sibling lists).
            Dim is_PC As Boolean = (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC)
            ' On PC the button panels are hidden, and the panel and grid are docked to fill, so
            ' the grid takes their space.
            Panel_Buttons_UpDown.Visible = Not is_PC
            Panel_Bottom_Buttons.Visible = Not is_PC
            If is_PC Then
                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill
            End If
            For Each b As Infragistics.Win.Misc.UltraButton In New Infragistics.Win.Misc.UltraButton() {UltraButton_Redoslijed, UltraButton_Akcija, UltraButton_Prikaz, UltraButton_PregledSadrzaja, UltraButton_Cancel, UltraButton_page_up, UltraButton_up, UltraButton_down, UltraButton_page_down}
                b.Visible = Not is_PC
            Next
            ' The F-key hints appear only on PC, where there are no on-screen buttons.
            lab_F_options_1.Visible = is_PC
            lab_F_options_2.Visible = is_PC
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' The height left after three gaps is split into four. The division gives a Double
            ' that is rounded into the Integer: a height of 400 with a gap of 5 gives 385 / 4 =
            ' 96.25, so 96.
            Dim v_h As Integer = (Panel_Buttons_UpDown.Height - 3 * var_RazmakIzmedjuBotuna) / 4
            Dim v_btns() As Infragistics.Win.Misc.UltraButton = {UltraButton_page_up, UltraButton_up, UltraButton_down, UltraButton_page_down}
            For i As Integer = 0 To 3
                v_btns(i).Height = v_h
                ' Each button's top is i * (height + gap), so with 96 and 5 the tops are 0, 101,
                ' 202 and 303.
                v_btns(i).Location = New Point(v_btns(i).Location.X, i * (v_h + var_RazmakIzmedjuBotuna))
            Next
            ' The last button is stretched to the panel's bottom to take up the rounding: 400 −
            ' 303 = 97.
            UltraButton_page_down.Height = Panel_Buttons_UpDown.Height - UltraButton_page_down.Location.Y
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            ' Same split across the width: five buttons and four gaps. A width of 500 with a gap
            ' of 5 gives (500 − 20) / 5 = 96.
            Dim v_w As Integer = (Panel_Bottom_Buttons.Width - 4 * var_RazmakIzmedjuBotuna) / 5
            ' The array order is the left-to-right order on screen: sort, view, details, action,
            ' cancel. Reordering it moves the buttons.
            Dim v_btns() As Infragistics.Win.Misc.UltraButton = {UltraButton_Redoslijed, UltraButton_Prikaz, UltraButton_PregledSadrzaja, UltraButton_Akcija, UltraButton_Cancel}
            For i As Integer = 0 To 4
                v_btns(i).Width = v_w
                v_btns(i).Location = New Point(i * (v_w + var_RazmakIzmedjuBotuna), v_btns(i).Location.Y)
            Next
            ' The cancel button reaches the right edge: with the lefts 0, 101, 202, 303 and 404,
            ' its width becomes 500 − 404 = 96.
            UltraButton_Cancel.Width = Panel_Bottom_Buttons.Width - UltraButton_Cancel.Location.X
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selects the row that was just activated, so the highlight follows activation from
            ' keys, navigation buttons and code.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hides every column and makes the grid read-only, sets the font size and the full bill-list
    ''' appearance, then applies the first view.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE
            mod_ultra_grid_racun_SetAppereance_BillList_FULL(UltraGrid_Main)
            ' Setting VIEW_6 before StartOption_PRIKAZ applies layout MAIN_6 and leaves the field
            ' at VIEW_0, so the first F9 switches to MAIN_0.
            enum_RacuniListView = Enum_Racuni_View_Index.VIEW_6
            StartOption_PRIKAZ()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893019" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "EVENTI NA BUTTON"
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                             Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim varULTRA_button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper receives the button's Name rather than the button, so the designer names
            ' decide what it gets.
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, varULTRA_button.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler for the five bottom buttons. It dispatches on the control's Name, so a renamed
    ''' button falls through the Select and does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                      Handles UltraButton_Akcija.Click, UltraButton_Redoslijed.Click, UltraButton_PregledSadrzaja.Click,
                                              UltraButton_Prikaz.Click, UltraButton_Cancel.Click
        Try
            Dim varEventSource As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case varEventSource.Name
                Case "UltraButton_Akcija" : StartOption_AKCIJA()
                Case "UltraButton_Redoslijed" : StartOption_REDOSLIJED()
                Case "UltraButton_PregledSadrzaja" : StartOption_DETALJI_RACUNA()
                Case "UltraButton_Prikaz" : StartOption_PRIKAZ()
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893021" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "PREGLEDI START ACTIONS"
    ''' <summary>
    ''' Shows the sort dialog with the choices from GetDatatable_REDOSLIJED. Only on OK does it
    ''' store the chosen SortIndex and apply it.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim varForm As New frm_Pub_LIST_SELECT_SORTBY
            Call varForm.SetData(GetDatatable_REDOSLIJED)
            varForm.ShowDialog()
            If varForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The chosen row's SortIndex becomes the list's index. A value without a case in
                ' Apply_SortByCurrentIndex would be stored but change nothing on screen.
                VarCurObj.SortBy_Index = CInt(varForm.sel_SortByRow.Cells("SortIndex").Value)
                Call Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>Finds a bill by its number (rz_broj or rz_broj_full) and opens its details.</summary>
    Public Sub StartOption_PRETRAGA()
        Try
            Dim frmBroj As New frm_Input_RACUN_BROJ
            frmBroj.ShowDialog()
            ' Any result other than OK returns without a message.
            If frmBroj.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
            Dim v_broj As String = frmBroj.SelBillNumberText
            ' An empty number gets an error message and no search.
            If v_broj = "" Then
                Dim msgE As New frm_Pub_MESSAGEBOX_TIMER(str_frmSearchBill_Msg_EMPTY_BILL_NUMBER, Enum_MessageBox.MSG_ERROR)
                msgE.ShowDialog()
                Exit Sub
            End If
            ' Rows are searched in the grid's current order, and the first row whose short or full
            ' number equals the text exactly is used. For example, "125" matches a row with
            ' rz_broj 125, and "125/PP1/2" matches one with that rz_broj_full.
            For Each r As UltraGridRow In UltraGrid_Main.Rows
                If mod_convert_data_DB_To_APP_Get_TEXT(r.Cells("rz_broj").Value) = v_broj OrElse mod_convert_data_DB_To_APP_Get_TEXT(r.Cells("rz_broj_full").Value) = v_broj Then
                    ' The match is activated first, because StartOption_DETALJI_RACUNA reads the
                    ' active row.
                    r.Activate()
                    r.Selected = True
                    StartOption_DETALJI_RACUNA()
                    Exit Sub
                End If
            Next
            ' Reached only when no row matched.
            Dim msg As New frm_Pub_MESSAGEBOX_TIMER(str_frmSearchBill_Msg_NO_BILL_PRESENT, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the active bill again from the database by rz_id_pk and shows it read-only. It does
    ''' nothing without an active row or when the load returns Nothing.
    ''' </summary>
    Sub StartOption_DETALJI_RACUNA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            Dim objCN As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value))
            If objCN IsNot Nothing Then
                Dim VarForm As New frm_Pregledi_RACUN_Item
                VarForm.SetData(objCN)
                VarForm.ShowDialog()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRIKAZ()
        Try
            ' Each call applies the layout the field names, then moves the field on: 0→1→…→6→0.
            ' Seven presses bring the grid back to the same layout.
            Select Case enum_RacuniListView
                Case Enum_Racuni_View_Index.VIEW_0
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_0(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1
                Case Enum_Racuni_View_Index.VIEW_1
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_1(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_2
                Case Enum_Racuni_View_Index.VIEW_2
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_2(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3
                Case Enum_Racuni_View_Index.VIEW_3
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_3(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_4
                Case Enum_Racuni_View_Index.VIEW_4
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_4(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_5
                Case Enum_Racuni_View_Index.VIEW_5
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_5(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_6
                Case Enum_Racuni_View_Index.VIEW_6
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_6(UltraGrid_Main) : enum_RacuniListView = Enum_Racuni_View_Index.VIEW_0
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893026" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "UREDIVANJE RACUNA"
    ''' <summary>The action of the list's editing option on the active bill.</summary>
    Public Sub StartOption_AKCIJA()
        ' Every option works on a fresh copy of the bill loaded by rz_id_pk, not on the grid row's
        ' values.
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            Dim v_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)
            Dim v_Racun As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(v_id)
            ' A bill the database does not return ends the action with no message.
            If v_Racun Is Nothing Then Exit Sub

            Select Case Enum_UredivanjeRacunaIndex
                Case Enum_UREDIVANJE_RACUNA_INDEX.STORNIRANJE
                    StartOption_STORNIRANJE(v_Racun)
                Case Enum_UREDIVANJE_RACUNA_INDEX.IZMJENA_PLACANJA
                    StartOption_IZMJENA_PLACANJA(v_Racun)
                Case Enum_UREDIVANJE_RACUNA_INDEX.UCITAVANJE_STORNO_RACUNA
                    ' The caller adds the bill's items with negated quantities to the open bill.
                    If Get_StornoError(v_Racun, frmManag_ChPayType_MsgBox_StorniranjeStorniranogRacuna) <> "" Then Exit Sub
                    ' The loaded bill is handed over by closing the form with Retry. Callers that
                    ' get another result should not read var_Sel_BillObj.
                    var_Sel_BillObj = v_Racun
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                Case Enum_UREDIVANJE_RACUNA_INDEX.KARTICNO_PLACANJE
                    StartOption_KARTICNO_PLACANJE(v_Racun)
            End Select
        Catch ex As Exception
            ' Any exception in the chosen action is logged and its message shown, so errors from
            ' saving, fiscalizing, printing or card payment reach the user.
            Call mod_log_ErrorFileWrite("1893030" & vbNewLine & ex.ToString)
            Dim FRM_MSGB As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM_MSGB.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' "" when the bill may be reversed; else the message, already shown: a reversal bill itself, a bill
    ''' already reversed (in_Msg_VecStorniran), or a bill with negative quantities.
    ''' </summary>
    Public Function Get_StornoError(ByVal in_Racun As cls_main_RACUN, ByVal in_Msg_VecStorniran As String) As String
        ' The checks run in order and the first match wins. A reversal bill gets its own message
        ' even if it is also found as reversed, and items are checked only for bills that pass
        ' both earlier checks.
        Dim v_msg As String = ""
        ' A bill counts as a reversal if it carries the sign "S" or points to a source bill
        ' through an ID above zero. Regular bills issued here get source −1, so they pass.
        If in_Racun.Fisk_storno_sign = "S" OrElse in_Racun.Fisk_racun_source_id > 0 Then
            v_msg = frmManag_ChPayType_MsgBox_StorniranjeStorniranjiRacun
        ElseIf Is_Racun_Storniran(in_Racun.Racun_ID) Then
            v_msg = in_Msg_VecStorniran
        Else
            ' One item with a quantity below zero is enough: a bill holding −2 of any item is
            ' refused.
            For Each r As DataRow In in_Racun.StavkeRacunaDTable.Rows
                If mod_convert_data_DB_To_APP_Get_DOUBLE(r.Item("rs_kolicina")) < 0 Then
                    v_msg = frmManag_ChPayType_MsgBox_Storniranje_NegativnaKolicina
                    Exit For
                End If
            Next
        End If
        ' The message is shown here, so callers only test for "" and show nothing more.
        If v_msg <> "" Then
            Dim frmMsg As New frm_Pub_MESSAGEBOX(v_msg, Enum_MessageBox.MSG_ERROR)
            frmMsg.ShowDialog()
        End If
        Return v_msg
    End Function

    ''' <summary>A reversal of the bill is in the list (rz_fis_racun_source_id) or was made here.</summary>
    Private Function Is_Racun_Storniran(ByVal in_ID As Integer) As Boolean
        ' Bills reversed in this session are found first. This also covers lists whose table has
        ' no rz_fis_racun_source_id column.
        If var_Stornirani_IDs.Contains(in_ID) Then Return True
        ' Otherwise, any list row whose source ID equals the bill's ID marks it as reversed.
        ' Reversals outside the loaded list are not seen here.
        If VarCurObj.ListaRacuna_DTable.Columns.Contains("rz_fis_racun_source_id") Then
            For Each r As DataRow In VarCurObj.ListaRacuna_DTable.Rows
                If mod_convert_data_DB_To_APP_Get_INTEGER(r.Item("rz_fis_racun_source_id")) = in_ID Then Return True
            Next
        End If
        Return False
    End Function

    ''' <summary>F4: asks, then issues and fiscalizes the reversal of the bill and prints it.</summary>
    Public Sub StartOption_STORNIRANJE(ByVal in_Racun As cls_main_RACUN)
        ' The checks run first, and then the shared issuing conditions, before the user is asked,
        ' so a refused bill never reaches the question.
        If Get_StornoError(in_Racun, frmManag_ChPayType_MsgBox_StorniranjeStorniranogRacuna) <> "" Then Exit Sub
        If Not Check_ZakljucakDozvoljen() Then Exit Sub
        Dim frmAsk As New frm_Pub_MESSAGEBOX(frmManag_ChPayType_MsgBox_Storno_ASK, Enum_MessageBox.MSG_QUESTION)
        frmAsk.ShowDialog()
        If frmAsk.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' Izdaj_STORNO saves, fiscalizes, prints and adds the reversal to the list; Nothing means
        ' it was not saved, so no success message.
        Dim v_Storno As cls_main_RACUN = Izdaj_STORNO(in_Racun)
        If v_Storno Is Nothing Then Exit Sub
        Dim frmOK As New frm_Pub_MESSAGEBOX_TIMER(frmManag_ChPayType_MsgBox_StornoOK, Enum_MessageBox.MSG_INFO)
        frmOK.ShowDialog()
    End Sub

    ''' <summary>
    ''' F2: the new payment type is chosen, the bill is reversed and issued again with that payment type
    ''' (both fiscalized and printed).
    ''' </summary>
    Public Sub StartOption_IZMJENA_PLACANJA(ByVal in_Racun As cls_main_RACUN)
        ' Passes the "already reversed" text that fits a change of payment. All other checks match
        ' a plain reversal.
        If Get_StornoError(in_Racun, frmManag_ChPayType_MsgBox_RacunJeVecStorniran) <> "" Then Exit Sub
        If Not Check_ZakljucakDozvoljen() Then Exit Sub

        Dim frmPl As New frm_Konobar_OPCIJE_NACINI_PLACANJA
        frmPl.SetDataAndDisplay(var_DTable_NACINI_PLACANJA)
        frmPl.ShowDialog()
        ' The payment type is chosen before the confirmation; cancelling or choosing no row leaves
        ' the bill untouched.
        If frmPl.DialogResult <> Windows.Forms.DialogResult.OK OrElse frmPl.PaymentTypeRow Is Nothing Then Exit Sub

        Dim frmAsk As New frm_Pub_MESSAGEBOX(frmManag_ChPayType_MsgBox_IzmjenaPlacanja_ASK, Enum_MessageBox.MSG_QUESTION)
        frmAsk.ShowDialog()
        If frmAsk.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

        ' The reversal is issued before the new bill exists; if it fails, nothing more happens.
        Dim v_Storno As cls_main_RACUN = Izdaj_STORNO(in_Racun)
        ' From here on the original stands reversed. A Nothing result from saving the new bill
        ' below does not undo the reversal.
        If v_Storno Is Nothing Then Exit Sub

        ' The reversal of the reversal: the original amounts with the fiscal fields of a new bill.
        Dim v_Novi As cls_main_RACUN = v_Storno.Get_Racun_Storno()
        v_Novi.Konobar_Oznaka = v_Storno.Konobar_Oznaka
        ' The payment fields come from the chosen row's np_id_pk, np_name and np_category_fk. The
        ' category must be set before Set_Fiskalni_Podaci, which derives the fiscal payment letter
        ' from it.
        v_Novi.Racun_Placanje_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frmPl.PaymentTypeRow.Cells.Item("np_id_pk").Value)
        v_Novi.Racun_Placanje_Name = mod_convert_data_APP_To_DB_Get_TEXT(frmPl.PaymentTypeRow.Cells.Item("np_name").Value)
        v_Novi.Racun_Placanje_MainCategory_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frmPl.PaymentTypeRow.Cells.Item("np_category_fk").Value)
        v_Novi.Racun_Placanje_1_ID = v_Novi.Racun_Placanje_ID
        v_Novi.Racun_Placanje_1_Name = v_Novi.Racun_Placanje_Name
        ' The whole amount goes to the first payment slot. For example, a total of 45.00 gives
        ' slot 1 45.00, and slots 2 and 3 are cleared to ID −1, empty name and 0.
        v_Novi.Racun_Placanje_1_IZNOS = v_Novi.Total_Ukupno
        v_Novi.Racun_Placanje_2_ID = -1
        v_Novi.Racun_Placanje_2_Name = ""
        v_Novi.Racun_Placanje_2_IZNOS = 0
        v_Novi.Racun_Placanje_3_ID = -1
        v_Novi.Racun_Placanje_3_Name = ""
        v_Novi.Racun_Placanje_3_IZNOS = 0
        ' Empty sign and source −1 make this a regular bill, not linked to the reversal or the
        ' original, so it can itself be reversed later.
        Set_Fiskalni_Podaci(v_Novi, "", -1, "")

        v_Novi = Snimi_Fiskaliziraj_Ispisi(v_Novi)
        If v_Novi Is Nothing Then Exit Sub
        Dim frmOK As New frm_Pub_MESSAGEBOX_TIMER(frmManag_ChPayType_MsgBox_IzmjenaPlacanja_OK, Enum_MessageBox.MSG_INFO)
        frmOK.ShowDialog()
    End Sub

    ''' <summary>F5: charges the bill on the M2PAY terminal and stores the transaction with the bill.</summary>
    Public Sub StartOption_KARTICNO_PLACANJE(ByVal in_Racun As cls_main_RACUN)
        ' A bill with a stored card transaction is refused, so one bill cannot be charged twice
        ' through this list.
        If var_DatabaseObject.DBase_Custom_M2PAY_Get_Transakcija_By_Racun_ID(in_Racun.Racun_ID) IsNot Nothing Then
            Dim frmErr As New frm_Pub_MESSAGEBOX(frmManag_ChPayType_MsgBox_KarticnoPlacanje_ALREADY_DONE, Enum_MessageBox.MSG_ERROR)
            frmErr.ShowDialog()
            Exit Sub
        End If
        Dim frmAsk As New frm_Pub_MESSAGEBOX(frmManag_ChPayType_MsgBox_KarticnoPlacanje_ASK, Enum_MessageBox.MSG_QUESTION)
        frmAsk.ShowDialog()
        If frmAsk.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim v_Sale As New cls_M2PAY_SALE
        ' The charge is started without a tip.
        v_Sale.Var_tip_included = False
        Dim v_Res As cls_M2PAY_RESULT = mod_Custom_M2PAY.StartOption_M2PAY(in_Racun, v_Sale)
        ' An empty ErrorMessage means success. "#CANCELED#" ends the action silently; any other
        ' text is shown as an error.
        If v_Res.ErrorMessage <> "" Then
            If v_Res.ErrorMessage <> "#CANCELED#" Then
                Dim frmErr As New frm_Pub_MESSAGEBOX(v_Res.ErrorMessage, Enum_MessageBox.MSG_ERROR)
                frmErr.ShowDialog()
            End If
            Exit Sub
        End If
        ' The result is tied to the bill's ID before it is stored, which lets the check above find
        ' it next time.
        v_Res.M2Pay_Obj_TRANSACTION_RESULT.m2pay_rz_id_fk = in_Racun.Racun_ID
        var_DatabaseObject.DBase_Custom_M2PAY_Insert_Transakcija(v_Res.M2Pay_Obj_TRANSACTION_RESULT)
        Dim frmOK As New frm_Pub_MESSAGEBOX_TIMER(frmManag_ChPayType_MsgBox_KarticnoPlacanje_DONE_OK, Enum_MessageBox.MSG_INFO)
        frmOK.ShowDialog()
    End Sub

    ''' <summary>The shared conditions for issuing a bill (mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA); shown when not met.</summary>
    Private Function Check_ZakljucakDozvoljen() As Boolean
        ' The helper returns "" when a bill may be issued; any other text is the reason, shown
        ' here before False is returned.
        Dim v_err As String = mod_Zakljucak_DOZVOLJEN_ZAKLJUCAK_RACUNA()
        If v_err = "" Then Return True
        Dim frmErr As New frm_Pub_MESSAGEBOX(v_err, Enum_MessageBox.MSG_ERROR)
        frmErr.ShowDialog()
        Return False
    End Function

    ''' <summary>Issues the reversal of in_Racun (storno sign "S", linked to it); Nothing when it was not saved.</summary>
    Public Function Izdaj_STORNO(ByVal in_Racun As cls_main_RACUN) As cls_main_RACUN
        ' Get_Racun_Storno builds the reversal from the bill; Nothing ends here before anything is
        ' saved.
        Dim v_Storno As cls_main_RACUN = in_Racun.Get_Racun_Storno()
        If v_Storno Is Nothing Then Return Nothing
        v_Storno.Konobar_Oznaka = in_Racun.Konobar_Oznaka
        ' The full number of the source bill is its number, business premises and device joined by
        ' "/". Bill 125 of premises PP1 on device 2 gives "125/PP1/2".
        Dim v_source_nr As String = in_Racun.Racun_Broj & "/" & in_Racun.Fisk_ozn_pos_pros & "/" & in_Racun.Fisk_ozn_nap_uredaja
        Set_Fiskalni_Podaci(v_Storno, "S", in_Racun.Racun_ID, v_source_nr)
        v_Storno = Snimi_Fiskaliziraj_Ispisi(v_Storno)
        If v_Storno IsNot Nothing Then
            ' The archive link is written only after a successful save, and the source ID is
            ' remembered so Is_Racun_Storniran refuses the bill again in this session.
            var_DatabaseObject.DBase_Management_Update_RACUN_ARCHIVE_POVEZNICA(v_Storno)
            var_Stornirani_IDs.Add(in_Racun.Racun_ID)
        End If
        Return v_Storno
    End Function

    ''' <summary>Header and fiscal fields of a bill issued now from this list (as mod_ZAKLJUCAK sets them).</summary>
    Private Sub Set_Fiskalni_Podaci(ByVal io_Racun As cls_main_RACUN, ByVal in_StornoSign As String, ByVal in_SourceID As Integer, ByVal in_SourceNr As String)
        ' Only a waiter list writes the waiter fields. In the admin part the object keeps the
        ' waiter values it already holds; both callers copy Konobar_Oznaka onto it before this
        ' call.
        If KonobarObj IsNot Nothing Then
            io_Racun.Konobar_ID = KonobarObj.ID
            io_Racun.Konobar_OIB = KonobarObj.OIB
            io_Racun.Konobar_Oznaka = KonobarObj.Oznaka
            io_Racun.Konobar_Name = KonobarObj.Naziv
        End If
        io_Racun.Kasa_ID = varConfig_KASA_INFO.Kasa_ID
        io_Racun.Kasa_Name = varConfig_KASA_INFO.Kasa_Name
        ' The bill gets the current time, and its working day is derived from that time, not from
        ' the source bill's date.
        io_Racun.Nadnevak_Vrijeme = Now
        io_Racun.Nadnevak_Dan = mod_public_Get_NadnevakRada_From_DateTime(io_Racun.Nadnevak_Vrijeme)
        ' A new UUID is made only when the bill falls under FISKALIZACIJA_1; any other type gets
        ' "".
        If mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(io_Racun) = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
            io_Racun.Fisk_uuid = Guid.NewGuid().ToString()
        Else
            io_Racun.Fisk_uuid = ""
        End If
        ' Premises and device come from the current fiscal configuration, so the new bill carries
        ' this register's marks, not those of the source bill.
        io_Racun.Fisk_ozn_pos_pros = varConfig_FISKALIZACIJA.v_PoslProstor
        io_Racun.Fisk_ozn_nap_uredaja = varConfig_FISKALIZACIJA.v_NapUredaj
        io_Racun.Fisk_fis_np = mod_fiskalizacija_Get_PAY_TYPE_LETTER_From_Categpry_ID(io_Racun.Racun_Placanje_MainCategory_ID)
        io_Racun.Fisk_storno_sign = in_StornoSign
        io_Racun.Fisk_racun_source_id = in_SourceID
        io_Racun.Fisk_racun_source_full_nr = in_SourceNr
        ' Clears the fiscal results carried over from the source bill, so the new bill starts
        ' unsent. Saving and fiscalizing fill them again.
        io_Racun.Fisk_fis_paragon_broj = ""
        io_Racun.Fisk_zastitni_kod = ""
        io_Racun.Fisk_naknadna_dostava = False
        io_Racun.Fisk_fis_vrijeme_slanja = Nothing
    End Sub

    ''' <summary>
    ''' Saves and fiscalizes the bill (mod_Zakljucak_SNIMI_I_FISKALIZIRAJ_RACUN), shows a fiscalization error,
    ''' prints the bill and adds it to the list.
    ''' </summary>
    Private Function Snimi_Fiskaliziraj_Ispisi(ByVal in_Racun As cls_main_RACUN) As cls_main_RACUN
        ' Nothing from the save means the bill was not written, so nothing is printed or listed.
        Dim v_Racun As cls_main_RACUN = mod_Zakljucak_SNIMI_I_FISKALIZIRAJ_RACUN(in_Racun)
        If v_Racun Is Nothing Then Return Nothing
        ' A fiscalization error does not stop the bill: it is already saved, the count of
        ' unfiscalized bills is refreshed and the error is shown. The bill is then still printed
        ' and listed.
        If v_Racun.Error_Desc_Fisk <> "" Then
            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
            Dim frmErr As New frm_Pub_MESSAGEBOX_ERROR_FISKALIZACIJA(v_Racun.Error_Desc_Fisk)
            frmErr.ShowDialog()
        End If
        mod_Zakljucak_StartOption_TISAK_RACUNA(v_Racun)
        ' Adding the bill to the list refreshes the totals and lets Is_Racun_Storniran see its
        ' source ID.
        Call Lista_Add_RACUN(v_Racun)
        Return v_Racun
    End Function

    ''' <summary>Adds the issued bill as a row of the list (the columns the list holds).</summary>
    Private Sub Lista_Add_RACUN(ByVal in_Racun As cls_main_RACUN)
        Try
            ' The new row goes into the table behind the bound view, so the grid shows it in the
            ' current sort order.
            Dim t As DataTable = VarCurObj.ListaRacuna_DTable
            Dim r As DataRow = t.NewRow
            Dim v_values As New Dictionary(Of String, Object) From {
                {"rz_id_pk", in_Racun.Racun_ID}, {"rz_broj", in_Racun.Racun_Broj},
                {"rz_broj_full", in_Racun.Racun_Broj & "/" & in_Racun.Fisk_ozn_pos_pros & "/" & in_Racun.Fisk_ozn_nap_uredaja},
                {"rz_vrijeme", in_Racun.Nadnevak_Vrijeme}, {"rz_iznos", in_Racun.Total_Ukupno},
                {"np_name", in_Racun.Racun_Placanje_Name}, {"kn_name", in_Racun.Konobar_Name},
                {"rz_fis_storno_sign", in_Racun.Fisk_storno_sign}, {"rz_fis_racun_source_id", in_Racun.Fisk_racun_source_id},
                {"rz_fis_racun_source_broj_full", in_Racun.Fisk_racun_source_full_nr}, {"rz_fis_jir", in_Racun.Fisk_fis_jir}}
            For Each kv As KeyValuePair(Of String, Object) In v_values
                ' Only columns the table has are filled, and Nothing values are skipped, so a list
                ' without, say, "kn_name" still takes the row.
                If t.Columns.Contains(kv.Key) AndAlso kv.Value IsNot Nothing Then
                    Try
                        ' A value the column cannot take leaves that field empty, and the row is
                        ' still added.
                        r.Item(kv.Key) = kv.Value
                    Catch
                    End Try
                End If
            Next
            t.Rows.Add(r)
            ' Totals, bill count and grid caption are recomputed to include the new row.
            Call UpdateDisplay_TOTALS()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1893031" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
