' Shows a period's bill list from a `cls_preg_Racuni_PERIOD` object in an Infragistics grid. The
' user can re-sort it, cycle through grid layouts, open a bill's details, and send the selected
' row's `rz_fis_nap` amount for fiscalization as a later delivery. The caller must call `SetData`
' before the form is shown: assigning the grid's `DataSource` triggers `InitializeLayout`, and the
' `Load` handler reads `VarCurObj`'s date range for the header label. Function keys in `KeyDown`
' and the on-screen buttons both route to the same `StartOption_*` methods. Sort state lives in
' `VarCurObj` and view state in `enum_RacuniListView`. Every handler catches its own exceptions
' and logs them with a distinct numeric code instead of rethrowing.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class frm_Manag_NAPOJNICA_Dostava_Odabranih

#Region "DEFINIRANJE VARIJABLI ZA OVU FORMU"

    ''' <summary>
    ''' Period object received in `SetData`; it stays Nothing until then. Its `ListaRacuna_DView` is
    ''' the grid's data source, and its `SortBy_Index` and `SortBy_Description` carry the current
    ''' sort between the picker dialog and `Apply_SortByCurrentIndex`.
    ''' </summary>
    Private VarCurObj As cls_preg_Racuni_PERIOD
    ''' <summary>
    ''' Holds the layout that the next `StartOption_PRIKAZ` call will apply, not the layout
    ''' currently shown. `InitializeLayout` sets it to `VIEW_6` before the first call.
    ''' </summary>
    Private enum_RacuniListView As Enum_Racuni_View_Index
    '
#End Region

#Region "INIT"
    ''' <summary>
    ''' `Display_GUI` must run after `InitializeComponent`, because it styles and hides controls the
    ''' designer code creates. The border style then follows the toolbar configuration flag.
    ''' </summary>
    Public Sub New()
        Try
            ' Ovaj poziv je zahtevan od strane Windows Form dizajnera.
            InitializeComponent()
            'PODESAVANJE GUI OBJEKATA NA FORMI
            Display_GUI()
            '' ***********************************************************************************************
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                ' With the toolbar option on, the form keeps a fixed single border; otherwise it
                ' is shown borderless.
                FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Else
                FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            End If
            ' ***********************************************************************************************
        Catch ex As Exception
            ' The constructor only logs failures, so the form can still be created with some
            ' styling missing.
            Call mod_log_ErrorFileWrite("1892000" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "EVENTI FORME"
    ''' <summary>
    ''' Captions are set here rather than in the constructor because they need `VarCurObj`'s dates,
    ''' which exist only after `SetData`.
    ''' </summary>
    Private Sub frm_adminPreg_MainList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' *****************************************************************************************
            SetAllStaticStrings()
            ' *****************************************************************************************
            '
            UltraGrid_Main.BeginUpdate()
            ' Pending window messages are processed while the grid is suspended, before it is
            ' asked to move to the last row.
            Application.DoEvents()
            ' Activates the last row of the root band, the same row `SetData` activates.
            ' `AfterRowActivate` then selects it.
            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInRootBand)
            UltraGrid_Main.EndUpdate()
            '
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Maps keys to the same actions as the buttons: F2 sort, F4 fiscalize the selected row, F9
    ''' next layout, Enter bill details, F10 and F11 calculator and calendar, Escape close.
    ''' </summary>
    Private Sub frm_adminPreg_MainList_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                ' **********************************************************************************************************
                Case Keys.F2
                    StartOption_REDOSLIJED()
                ' **********************************************************************************************************
                Case Keys.F4
                    StartOption_POKRETANJE_POTPISIVANJA()
                ' **********************************************************************************************************
                Case Keys.F9
                    StartOption_PRIKAZ()
                ' **********************************************************************************************************
                Case Keys.Enter
                    StartOption_DETALJI_RACUNA()
                ' **********************************************************************************************************
                Case Keys.F10
                    ' The calculator and calendar are referenced by these names and opened modally
                    ' over this form.
                    memFrm_Calculator.ShowDialog()
                ' **********************************************************************************************************
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                ' **********************************************************************************************************
                Case Keys.Escape
                    ' Setting `DialogResult` on a form shown with `ShowDialog` closes it and
                    ' returns Cancel to the caller.
                    Me.Dialogresult = Windows.Forms.DialogResult.Cancel
                    ' **********************************************************************************************************
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892002" & vbNewLine & ex.ToString)
        End Try

    End Sub
#End Region

#Region "LANGUAGE"
    ''' <summary>
    ''' Fills every caption from the language strings. A failure at any line leaves the remaining
    ''' controls with their designer text, because the whole block sits in one Try.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        '##################################################
        Try
            '##################################################
            'FORM
            Me.Text = frmManag_Napojnice_FiskOdabrani_FilterType_MainString
            lbl_main_description.Text = frmManag_Napojnice_FiskOdabrani_FilterType_MainString
            ' If `SetData` has not been called, `VarCurObj` is Nothing and this line throws. The
            ' header, totals and button captions below are then skipped and error 1892003 is
            ' logged.
            lbl_rest_description.Text = "( " & VarCurObj.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
            '
            lbl_Stat1.Text = str_PT_UKUPNO_RACUNI
            lbl_Stat2.Text = str_PT_UKUPNO_NAPOJNICE
            '
            lab_F_options_1.Text = frmManag_Napojnice_FiskOdabrani_Fopt_1
            lab_F_options_2.Text = frmManag_Napojnice_FiskOdabrani_Fopt_2
            '
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_StartPotpisivanje.Text = str_Btn_POKRETANJE_POTPISIVANJA_ODABRANE_NAPOJNICE
            UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            UltraButton_PregledSadrzaja.Text = str_Btn_DETALJI_RACUNA
            '
            '##################################################
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892003" & vbNewLine & ex.ToString)
        End Try
        '##################################################
    End Sub
    '' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
#End Region

#Region "SET VALUES"
    ''' <summary>
    ''' Binds the grid, shows the totals and resets sorting to bill number. Setting `DataSource`
    ''' raises `InitializeLayout`, which hides columns and applies the first layout before the
    ''' totals and sort are set.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_preg_Racuni_PERIOD)
        Try
            VarCurObj = InObj
            '
            UltraGrid_Main.DataSource = VarCurObj.ListaRacuna_DView
            ' The format gives two fixed decimals with group separators from the current culture.
            ' For example, 1234.5 becomes "1,234.50" and 0 becomes "0.00".
            lbl_TOTAL_RACUNI.Text = VarCurObj.TOT_Total_RACUNI.ToString("####,##0.00")
            lbl_TOTAL_NAPOJNICE.Text = VarCurObj.TOT_Total_NAPOJNICE.ToString("####,##0.00")
            '
            'INIT
            VarCurObj.SortBy_Index = 1
            Call Apply_SortByCurrentIndex()
            ' The grid caption reports the row count after sorting. Sorting does not filter, so
            ' this equals the number of rows in the view.
            UltraGrid_Main.Text = frmPregledi_GridCaption & ":  " & UltraGrid_Main.Rows.Count
            ' An empty list has no row to activate; without this check, `Rows(-1)` would throw.
            If UltraGrid_Main.Rows.Count <> 0 Then
                'ZADNJI RED JE AKTIVAN
                UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activated = True
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892005" & vbNewLine & ex.ToString)
        End Try
        '
    End Sub
#End Region

#Region "PREGLEDI START ACTIONS"

    '' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    Public Function GetDatatable_REDOSLIJED() As DataTable
        '' +++++++++++++++++++++++++++++++++++++++++
        Dim retDT As New DataTable
        '' +++++++++++++++++++++++++++++++++++++++++
        retDT.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        ' The `SortIndex` values 1 to 7 added below must match the Case values in
        ' `Apply_SortByCurrentIndex`. The picker hands back the chosen row, and
        ' `StartOption_REDOSLIJED` stores its `SortIndex` as `SortBy_Index`.
        retDT.Columns.Add("SortByName", Type.GetType("System.String"))
        '' +++++++++++++++++++++++++++++++++++++++++
        retDT.Rows.Add(1, str_SortBy_BROJEVI_RACUNA)
        retDT.Rows.Add(2, str_SortBy_VRSTE_PLACANJA)
        retDT.Rows.Add(3, str_SortBy_IZNOS)
        retDT.Rows.Add(4, str_SortBy_PNP)
        retDT.Rows.Add(5, str_SortBy_POPUST)
        retDT.Rows.Add(6, str_SortBy_TVRTKA)
        retDT.Rows.Add(7, str_SortBy_OSOBA)
        '' +++++++++++++++++++++++++++++++++++++++++
        Return retDT
        '' +++++++++++++++++++++++++++++++++++++++++
    End Function

    ''' <summary>
    ''' Applies `VarCurObj.SortBy_Index` as an ascending `DataView` sort on one column. The bound
    ''' grid reorders to match, and the same description text goes to both the object and the label.
    ''' An index outside 1 to 7 matches no Case, so the previous sort and description stay in place.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            ' For example, index 3 sorts by `rz_iznos` and the label becomes `str_REDOSLIJED`
            ' followed by `str_SortBy_IZNOS`.
            Select Case VarCurObj.SortBy_Index
                Case 1
                    'BROJNIK RACUNA
                    VarCurObj.ListaRacuna_DView.Sort = "rz_broj"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                Case 2
                    'VRSTE PLACANJA
                    VarCurObj.ListaRacuna_DView.Sort = "np_name"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                Case 3
                    'IZNOS RACUNA
                    VarCurObj.ListaRacuna_DView.Sort = "rz_iznos"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
                Case 4
                    'PNP
                    VarCurObj.ListaRacuna_DView.Sort = "rz_pnp"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_PNP
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_PNP
                Case 5
                    'POPUST
                    VarCurObj.ListaRacuna_DView.Sort = "rz_popust"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_POPUST
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_POPUST
                Case 6
                    'TVRTKA
                    VarCurObj.ListaRacuna_DView.Sort = "tv_ime"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                Case 7
                    'OPERATER
                    VarCurObj.ListaRacuna_DView.Sort = "na_ime"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_OSOBA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_OSOBA
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892006" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "GUI"
    ''' <summary>
    ''' Applies the skin to the form, labels, grid and buttons, then chooses between two layouts by
    ''' program type. The PC type hides the side and bottom button panels and shows the F-key legend
    ''' labels; any other type shows all buttons and hides the legends.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            ' **************************************************************************
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_rest_description)
            '
            SET_GUI_FORMS_LABEL_SORTBY(lbl_SortByDescription)
            '
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            '
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_RACUNI)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_NAPOJNICE)
            '
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            '
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            '
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_StartPotpisivanje)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prikaz)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledSadrzaja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            '
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            '
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                '
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                '
                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill
                '
                UltraButton_Redoslijed.Visible = False
                UltraButton_StartPotpisivanje.Visible = False
                UltraButton_Prikaz.Visible = False
                UltraButton_PregledSadrzaja.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                '
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
                '
            Else
                '
                UltraButton_Redoslijed.Visible = True
                UltraButton_StartPotpisivanje.Visible = True
                UltraButton_Prikaz.Visible = True
                UltraButton_PregledSadrzaja.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                '
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
                '
            End If
            ' ***********************************************************************
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four navigation buttons vertically to fill the panel height, with a
    ''' `var_RazmakIzmedjuBotuna` gap between neighbours.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            'REPOSITION BUTTONS
            Dim var_broj_razmaka As Integer
            Dim var_broj_stvarnih_visina_dugmica As Integer
            Dim var_pot_ukupna_visina_za_dugmice As Integer
            '' *****************************************************
            var_broj_razmaka = 4
            var_pot_ukupna_visina_za_dugmice = Panel_Buttons_UpDown.Height
            ' Height minus three gaps, divided by four, rounded to an Integer. For example, height
            ' 400 and gap 5 give (400 - 15) / 4 = 96.25, which becomes 96.
            var_broj_stvarnih_visina_dugmica = (var_pot_ukupna_visina_za_dugmice - (var_broj_razmaka - 1) * var_RazmakIzmedjuBotuna) / var_broj_razmaka
            '
            UltraButton_page_up.Height = var_broj_stvarnih_visina_dugmica
            UltraButton_up.Height = var_broj_stvarnih_visina_dugmica
            UltraButton_down.Height = var_broj_stvarnih_visina_dugmica
            UltraButton_page_down.Height = var_broj_stvarnih_visina_dugmica
            ''
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            ' Each button's top is its index times (height + gap). With the numbers above, the
            ' tops are 0, 101, 202 and 303.
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, var_broj_stvarnih_visina_dugmica + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * var_broj_stvarnih_visina_dugmica + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * var_broj_stvarnih_visina_dugmica + 3 * var_RazmakIzmedjuBotuna)
            ' The last button is stretched or shrunk to end exactly at the panel bottom, absorbing
            ' the rounding remainder. In the example, 400 - 303 = 97.
            UltraButton_page_down.Height = var_pot_ukupna_visina_za_dugmice - UltraButton_page_down.Location.Y
            ' *****************************************************
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892009" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Lays out the five bottom buttons side by side to fill the panel width, with four gaps
    ''' between them. The left-to-right order is sort, layout, details, fiscalize, cancel.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            'REPOSITION BUTTONS
            Dim var_broj_razmaka As Integer
            Dim var_broj_stvarnih_sirina_dugmica As Integer
            Dim var_pot_ukupna_sirina_za_dugmice As Integer
            ' *****************************************
            var_broj_razmaka = 5
            var_pot_ukupna_sirina_za_dugmice = Panel_Bottom_Buttons.Width
            ' For example, width 603 and gap 5 give (603 - 20) / 5 = 116.6, which rounds to 117.
            ' The X positions are then 0, 122, 244, 366 and 488.
            var_broj_stvarnih_sirina_dugmica = (var_pot_ukupna_sirina_za_dugmice - (var_broj_razmaka - 1) * var_RazmakIzmedjuBotuna) / var_broj_razmaka
            '
            UltraButton_Redoslijed.Width = var_broj_stvarnih_sirina_dugmica
            UltraButton_Prikaz.Width = var_broj_stvarnih_sirina_dugmica
            UltraButton_PregledSadrzaja.Width = var_broj_stvarnih_sirina_dugmica
            UltraButton_StartPotpisivanje.Width = var_broj_stvarnih_sirina_dugmica
            UltraButton_Cancel.Width = var_broj_stvarnih_sirina_dugmica
            '
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Prikaz.Location = New Point(var_broj_stvarnih_sirina_dugmica + var_RazmakIzmedjuBotuna, UltraButton_Prikaz.Location.Y)
            UltraButton_PregledSadrzaja.Location = New Point(2 * var_broj_stvarnih_sirina_dugmica + 2 * var_RazmakIzmedjuBotuna, UltraButton_PregledSadrzaja.Location.Y)
            UltraButton_StartPotpisivanje.Location = New Point(3 * var_broj_stvarnih_sirina_dugmica + 3 * var_RazmakIzmedjuBotuna, UltraButton_StartPotpisivanje.Location.Y)
            ' The Cancel button's width is then recomputed from its X, so it ends at the panel
            ' edge. In the example it shrinks to 603 - 488 = 115 because the rounding went up.
            UltraButton_Cancel.Location = New Point(4 * var_broj_stvarnih_sirina_dugmica + 4 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            '
            UltraButton_Cancel.Width = var_pot_ukupna_sirina_za_dugmice - UltraButton_Cancel.Location.X
            ' *****************************************

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892010" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps the selection on the active row, so keyboard, navigation-button and programmatic
    ''' activation all highlight the same row.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Raised when `SetData` assigns the data source. First it hides all columns and disables
    ''' editing, then it applies the full bill-list appearance and font size. It finally calls
    ''' `StartOption_PRIKAZ` with the state at `VIEW_6`, so the grid opens in layout 6 and the first
    ''' F9 press shows layout 0.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try
            '' *********************************************************************
            'FORMATING COLUMNS
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            '
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE
            '
            mod_ultra_grid_racun_SetAppereance_BillList_FULL(UltraGrid_Main)
            '
            enum_RacuniListView = Enum_Racuni_View_Index.VIEW_6
            '
            StartOption_PRIKAZ()
            ' *********************************************************************
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892019" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ' ********************************************************************************************************
    Private Sub UltraGrid_Main_UpdateActiveRow_Napojnica(ByVal InObj As cls_main_RACUN)
        ' Copies the fiscalization fields from the returned bill object into the active row's
        ' cells, so the grid shows the new state without reloading the list. This assumes the
        ' active row is still the row whose `rz_id_pk` was read in
        ' `StartOption_POKRETANJE_POTPISIVANJA`. Values pass through the `APP_To_DB` converters so
        ' the cells hold the same form as the database columns.
        Try
            ' ***************************************************
            '' FISKALIZACIJA NAPOJNICE INFOS 
            UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_uuid").Value = mod_convert_data_APP_To_DB_Get_TEXT(InObj.Fisk_Nap_uuid)
            UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_vrijeme_slanja").Value = mod_convert_data_APP_To_DB_Get_DATE(InObj.Fisk_Nap_vrijeme_slanja)
            UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_vrijeme_obrade").Value = mod_convert_data_APP_To_DB_Get_DATE(InObj.Fisk_Nap_vrijeme_obrade)
            UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_iznos").Value = InObj.Fisk_Nap_Iznos
            UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_pl_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Fisk_Nap_Placanje_ID)
            UltraGrid_Main.ActiveRow.Cells("NP_NAZIV_NAPOJNICA").Value = mod_convert_data_APP_To_DB_Get_TEXT(InObj.Fisk_Nap_Placanje_Name)
            UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_np").Value = mod_convert_data_APP_To_DB_Get_TEXT(InObj.Fisk_Nap_np)
            UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_fiskalizirano").Value = InObj.Fisk_Nap_Fiskalizirano
            ' The `_str` columns are display text for the boolean cells next to them and must be
            ' updated together with them, or the grid shows a stale yes/no.
            If InObj.Fisk_Nap_Fiskalizirano Then
                UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_fiskalizirano_str").Value = str_DA
            Else
                UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_fiskalizirano_str").Value = str_NE
            End If
            UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_naknadna_dostava").Value = InObj.Fisk_Nap_NaknadnaDostava
            If InObj.Fisk_Nap_NaknadnaDostava Then
                UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_naknadna_dostava_str").Value = str_DA
            Else
                UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_naknadna_dostava_str").Value = str_NE
            End If
            '' ***************************************************
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892034" & vbNewLine & ex.ToString)
        End Try
        '
    End Sub
    ' ********************************************************************************************************

#Region "EVENTI NA BUTTON"
    ''' <summary>
    ''' All four navigation buttons share this handler. The button's Name is what tells
    ''' `mod_ultra_grid_NavigateBtnPresseed` which move to make, so renaming a button changes its
    ''' behaviour.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                             Handles UltraButton_page_up.Click, _
                                                     UltraButton_up.Click, _
                                                     UltraButton_page_down.Click, _
                                                     UltraButton_down.Click
        '' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Try
            '
            Dim varULTRA_button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            '
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, varULTRA_button.Name)
            ' ************************************************************************************************
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("56478833" & vbNewLine & ex.ToString)
        End Try
        '
        '' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Sub

    ''' <summary>
    ''' Dispatches on the control's Name string. If a button is renamed in the designer, its Case
    ''' stops matching and the click does nothing, with no error.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                               Handles UltraButton_StartPotpisivanje.Click, _
                                                        UltraButton_Redoslijed.Click, UltraButton_PregledSadrzaja.Click, _
                                                        UltraButton_Prikaz.Click, UltraButton_Cancel.Click
        '' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Try
            '
            Dim varEventSource As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            '
            Select Case varEventSource.Name
                'CLICK KONTROLE
                '**************************************************************************************************************
                Case "UltraButton_StartPotpisivanje"
                    StartOption_POKRETANJE_POTPISIVANJA()
                '**************************************************************************************************************
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()
                '**************************************************************************************************************
                Case "UltraButton_PregledSadrzaja"
                    StartOption_DETALJI_RACUNA()
                '**************************************************************************************************************
                Case "UltraButton_Prikaz"
                    StartOption_PRIKAZ()
                '**************************************************************************************************************
                Case "UltraButton_Cancel"
                    '
                    Me.Dialogresult = Windows.Forms.DialogResult.Cancel
                    '**************************************************************************************************************
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("818923" & vbNewLine & ex.ToString)
        End Try
        '
        '' ++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
    End Sub
#End Region

#Region "re - definiranje DBBASE aktivne forme "
    ''' <summary>
    ''' Opens the sort picker with the seven options from `GetDatatable_REDOSLIJED`. Only an OK
    ''' result changes `SortBy_Index` and re-applies the sort; cancelling leaves the current order.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            ' *****************************************************************************************
            Dim varForm As New frm_Pub_LIST_SELECT_SORTBY
            '
            Call varForm.SetData(GetDatatable_REDOSLIJED)
            varForm.ShowDialog()
            'REFRESH LISTIEW BY NEW SORTING
            If varForm.Dialogresult = Windows.Forms.DialogResult.OK Then
                ' If the picker returns OK with no selected row, `sel_SortByRow` is Nothing here.
                ' The resulting exception is logged as 1892024 and the sort stays as it was.
                VarCurObj.SortBy_Index = CInt(varForm.sel_SortByRow.Cells("SortIndex").Value)
                Call Apply_SortByCurrentIndex()
            End If
            ' *****************************************************************************************
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the active row's bill from the database by `rz_id_pk` and shows it in the detail
    ''' form. With no active row, or when no bill is found for that id, nothing is shown.
    ''' </summary>
    Sub StartOption_DETALJI_RACUNA()
        Try
            ' *****************************************************************************************
            Dim varIDROW As Integer
            Dim objCN As cls_main_RACUN
            If UltraGrid_Main.ActiveRow Is Nothing = False Then
                varIDROW = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)
                objCN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(varIDROW)
                If objCN Is Nothing = False Then
                    Dim VarForm As New frm_Pregledi_RACUN_Item
                    VarForm.SetData(objCN)
                    VarForm.ShowDialog()
                End If
            End If
            ' *****************************************************************************************
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892025" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Cycles the grid through seven layouts: each call applies the layout named by
    ''' `enum_RacuniListView`, then advances it. The sequence runs 0, 1, 2, 3, 4, 5, 6 and wraps
    ''' back to 0.
    ''' </summary>
    Sub StartOption_PRIKAZ()
        Try
            Select Case enum_RacuniListView
                Case Enum_Racuni_View_Index.VIEW_0
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_0(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1
                Case Enum_Racuni_View_Index.VIEW_1
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_1(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_2
                Case Enum_Racuni_View_Index.VIEW_2
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_2(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3
                Case Enum_Racuni_View_Index.VIEW_3
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_3(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_4
                Case Enum_Racuni_View_Index.VIEW_4
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_4(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_5
                Case Enum_Racuni_View_Index.VIEW_5
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_5(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_6
                Case Enum_Racuni_View_Index.VIEW_6
                    mod_ultra_grid_racun_SetAppereance_BillList_MAIN_6(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_0
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1892026" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the active row's `rz_fis_nap` amount for fiscalization. The order is: validate the
    ''' grid values, ask for confirmation, reload the bill, mark it as a later delivery, and send it
    ''' through the wait form. On success the result is written to the archive and the row is
    ''' updated; on failure an error is shown. Every rejection before the confirmation exits without
    ''' touching the database.
    ''' </summary>
    Sub StartOption_POKRETANJE_POTPISIVANJA()
        Try
            ' ********************************************************************************************************************
            Dim varULTRA_GRID_FOCUSED_ROW As UltraGridRow
            ' Backup varijable
            Dim var_slj_racun_id As Integer
            Dim var_slj_racun_iznos As Double
            Dim var_slj_racun_fiskalizirano As Boolean
            Dim var_slj_racun_vrijeme_izdavanja As Date

            ' Only the null check uses this variable; the reads below go through
            ' `UltraGrid_Main.ActiveRow` again, which is the same row.
            varULTRA_GRID_FOCUSED_ROW = UltraGrid_Main.ActiveRow
            'NULL
            If varULTRA_GRID_FOCUSED_ROW Is Nothing = False Then
                'Backup varijable

                var_slj_racun_id = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)

                ' The amount is compared to exactly 0 below, so any nonzero value, including a
                ' negative one, passes this check.
                var_slj_racun_iznos = mod_convert_data_DB_To_APP_Get_DOUBLE(UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_iznos").Value)
                var_slj_racun_fiskalizirano = mod_convert_data_DB_To_APP_Get_BOOLEAN(UltraGrid_Main.ActiveRow.Cells("rz_fis_nap_fiskalizirano").Value)
                var_slj_racun_vrijeme_izdavanja = mod_convert_data_DB_To_APP_Get_DATE(UltraGrid_Main.ActiveRow.Cells("rz_vrijeme").Value)

                'ERROR ACTIONS
                '1
                If var_slj_racun_iznos = 0 Then
                    ' Stops when the bill has no amount to send.
                    Dim frmMSGBOX1 As New frm_Pub_MESSAGEBOX(frmManag_Napojnice_FiskOdabrani_MsgBox_RacunNemaNapojnicu, Enum_MessageBox.MSG_ERROR)
                    frmMSGBOX1.ShowDialog()
                    Exit Sub
                End If
                '2 
                If var_slj_racun_fiskalizirano Then
                    ' Stops when the row already shows the amount as fiscalized, so it is not sent
                    ' twice.
                    Dim frmMSGBOX1 As New frm_Pub_MESSAGEBOX(frmManag_Napojnice_FiskOdabrani_MsgBox_NapojnicaVecFiskalizirana, Enum_MessageBox.MSG_ERROR)
                    frmMSGBOX1.ShowDialog()
                    Exit Sub
                End If
                '' *******************************************************************************************************************************
                'Provjera Datuma prek koliko sati se moze izdati Naknadan racune         
                Dim razlika_sati As TimeSpan = mod_public_Get_TimeSpan(var_slj_racun_vrijeme_izdavanja, Now)
                ' TotalHours is floored to whole hours, so 47.9 hours becomes 47 and passes, while
                ' 48 hours or more is rejected.
                Dim varRAZLIKA As Integer = Math.Floor(razlika_sati.TotalHours)
                '' *******************************************************************************************************************************
                If varRAZLIKA > 47 Then
                    ' The time limit is measured from `rz_vrijeme` to the current clock. Rejection
                    ' happens before the confirmation prompt, so nothing is loaded or sent.
                    Dim frmMSGBOX1 As New frm_Pub_MESSAGEBOX(frm_NapojniceList_MsgBox_Error_RacunIzdanViseOd48Sati, Enum_MessageBox.MSG_ERROR)
                    frmMSGBOX1.ShowDialog()
                    Exit Sub
                End If
                '' *******************************************************************************************************************************
                Dim varFRM_MSG_CONFIRM As New frm_Pub_MESSAGEBOX(frmManag_Napojnice_FiskOdabrani_MsgBox_NapojnicaFiskalAsk, Enum_MessageBox.MSG_QUESTION)
                ' Any result other than OK, including closing the box, abandons the operation
                ' before the database is read.
                varFRM_MSG_CONFIRM.ShowDialog()
                If varFRM_MSG_CONFIRM.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If
                '' *******************************************************************************************************************************
                'GET NEW RACUN OBJECT
                Dim varObj As cls_main_RACUN
                Dim varForm_Fiskalizacija As frm_Pub_WAIT_FISKALIZACIJA_RACUNI
                Dim varObj2 As cls_main_RACUN
                '' *******************************************************************************************************************************
                varObj = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(var_slj_racun_id)
                ' The bill is reloaded from the database instead of built from grid cells. It is
                ' then marked as a later delivery with the current send time and a fresh GUID. If
                ' the lookup returns Nothing, this line throws, and the outer handler logs the
                ' error and shows its message.
                varObj.Fisk_Nap_NaknadnaDostava = True
                varObj.Fisk_Nap_vrijeme_slanja = Now
                varObj.Fisk_Nap_uuid = System.Guid.NewGuid.ToString
                '' **********************************************************************************
                varForm_Fiskalizacija = New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, pubCertifikat, Enum_WebService_Info.NAPOJNICA_SINGLE, varObj, varConfig_LICENCE_WORK.var_ADD_DEMO, var_DatabaseObject)
                varForm_Fiskalizacija.ShowDialog()
                varObj2 = varForm_Fiskalizacija.var_ResultObject
                ' A returned object replaces the local one. Without one, the three marks set above
                ' are cleared, so the object is back in its unsent state before the checks that
                ' follow.
                If varObj2 Is Nothing = False Then
                    varObj = varObj2
                Else
                    varObj.Fisk_Nap_NaknadnaDostava = False
                    varObj.Fisk_Nap_vrijeme_slanja = Nothing
                    varObj.Fisk_Nap_uuid = Nothing
                End If
                '' *********************************************************************************
                If varForm_Fiskalizacija.Var_ErrorDescription <> "" Then
                    ' After a failure, the main form recounts unfiscalized bills so its indicator
                    ' reflects this one.
                    memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
                    Dim VarForm As New frm_Pub_MESSAGEBOX(frmManag_Napojnice_FiskOdabrani_MsgBox_NapojnicaFiskError & " : " & varForm_Fiskalizacija.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                    VarForm.ShowDialog()
                ElseIf varObj.Fisk_Nap_greska <> "" Then
                    memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()
                    'ERROR SERVER
                    Dim VarForm As New frm_Pub_MESSAGEBOX(frmManag_Napojnice_FiskOdabrani_MsgBox_NapojnicaFiskError_server & " : " & varObj.Fisk_Nap_greska, Enum_MessageBox.MSG_ERROR)
                    VarForm.ShowDialog()
                Else
                    ' The grid row is filled from the object returned by the archive update, so
                    ' the row update must come after this call.
                    varObj = var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_NAPOJNICE_ARCHIVE(varObj)
                    Call UltraGrid_Main_UpdateActiveRow_Napojnica(varObj)
                    Dim VarFrmMsg As New frm_Pub_MESSAGEBOX(frm_NapojniceList_MsgBox_Info_NapojnicaUspjesnoFiskalizirana, Enum_MessageBox.MSG_INFO)
                    VarFrmMsg.ShowDialog()
                    ' The grid is redrawn, and pending messages are processed so the changed cells
                    ' appear right away.
                    UltraGrid_Main.Refresh()
                    Application.DoEvents()
                End If
                ' The wait form is disposed on every path that gets this far; the early exits
                ' above all happen before it is created.
                varForm_Fiskalizacija.Dispose()
                ' ********************************************************************************************************************
            End If
            'NULL
            ' ********************************************************************************************************************
        Catch ex As Exception
            ' Unlike the other handlers in this form, this one also shows the exception message to
            ' the user, because the operation may have stopped midway.
            Call mod_log_ErrorFileWrite("8716334018" & vbNewLine & ex.ToString)
            Dim FRM_MSGB As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM_MSGB.ShowDialog()
        End Try
    End Sub

#End Region

#End Region

End Class
