Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

' =====================================================================================================
' frm_Konobar_NAPOJNICA_LISTA_RACUNI: issuing tips on bills (written from its callers
' UserControl_ADMINISTRATOR.EndWarehouseConsumptions EndOption_MANAGEMENT_NAPOJNICE_IZDAVANJE and mod_KONOBAR
' mod_StartOpt_StartOption_NAPOJNICE: SetData(cls_preg_Racuni_NAPOJNICE_List) + ShowDialog).
' Its designer is the one of frm_Manag_NAPOJNICA_Dostava_Odabranih, which sends a tip already on a bill late;
' here the tip is put on the bill (amount, payment type) and fiscalized at once through the same path
' (frm_Pub_WAIT_FISKALIZACIJA_RACUNI NAPOJNICA_SINGLE, DBase_Konobar_Update_RACUN_FISKALIZACIJA_NAPOJNICE_ARCHIVE).
' A tip whose sending failed stays on the bill unsigned: the "tips not signed" list delivers it later.
' =====================================================================================================
''' <summary>
''' Modal list of the bills of a tips list with their tips: F5 gives the active bill its tip. Call SetData
''' before showing it.
''' </summary>
Public Class frm_Konobar_NAPOJNICA_LISTA_RACUNI

#Region "DEFINIRANJE VARIJABLI ZA OVU FORMU"
    ''' <summary>
    ''' Set only by SetData. Sorting, totals, the caption and tip issuing all dereference it, so
    ''' calling them before SetData throws, and the exception is caught and logged by each method.
    ''' </summary>
    Private VarCurObj As cls_preg_Racuni_NAPOJNICE_List
    ''' <summary>
    ''' Holds the view that the next StartOption_PRIKAZ call will apply, not the one shown now.
    ''' </summary>
    Private enum_RacuniListView As Enum_Racuni_View_Index

    ''' <summary>
    ''' These strings are public so the language setup can replace them before the form loads.
    ''' SetAllStaticStrings copies them to the labels on Load.
    ''' </summary>
    Public frm_NapojniceList_MainString As String = "IZDAVANJE NAPOJNICA NA RAČUNE"
    Public frm_NapojniceList_Fopt_1 As String = "F5 - Izdavanje napojnice    F2 - Redoslijed    F9 - Prikaz"
    Public frm_NapojniceList_Fopt_2 As String = "ENTER - Pregled računa    ESC - Izlaz"
    Public frm_NapojniceList_Btn_IZDAVANJE_NAPOJNICE As String = "Izdavanje napojnice"
    Public frm_NapojniceList_Input_IZNOS_NAPOJNICE As String = "Iznos napojnice"
    Public frm_NapojniceList_MsgBox_NapojnicaVecIzdana As String = "Akcija nije dozvoljena! Napojnica za odabrani račun je već izdana i fiskalizirana!"
    Public frm_NapojniceList_MsgBox_StornoRacun As String = "Akcija nije dozvoljena! Na storno račun se ne izdaje napojnica!"
    Public frm_NapojniceList_MsgBox_Izdavanje_ASK As String = "Izdavanje napojnice na odabrani račun?"
    Public frm_NapojniceList_MsgBox_Info_NapojnicaIzdana As String = "Napojnica je izdana na odabrani račun."
    Public frm_NapojniceList_MsgBox_Error_Fiskalizacija As String = "Napojnica je izdana, ali fiskalizacija napojnice nije uspješna"
#End Region

#Region "INIT"
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            ' The toolbar setting only chooses between a fixed single border and no border at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
            Else
                FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894000" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "EVENTI FORME"
    Private Sub frm_Konobar_NAPOJNICA_LISTA_RACUNI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()
            ' The jump to the last row runs between BeginUpdate and EndUpdate, so the grid
            ' repaints once instead of while it scrolls.
            UltraGrid_Main.BeginUpdate()
            Application.DoEvents()
            ' Together with the row activation in SetData, this leaves the newest row in view and
            ' active when the form opens.
            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInRootBand)
            UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Konobar_NAPOJNICA_LISTA_RACUNI_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape, and any key not listed here, does nothing beyond what the grid itself does
            ' with it.
            Select Case e.KeyCode
                Case Keys.F2
                    StartOption_REDOSLIJED()
                Case Keys.F5
                    StartOption_IZDAVANJE_NAPOJNICE()
                Case Keys.F9
                    StartOption_PRIKAZ()
                Case Keys.Enter
                    StartOption_DETALJI_RACUNA()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Setting DialogResult on a modal form closes it, so no explicit Close call is
                    ' needed.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "LANGUAGE"
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_NapojniceList_MainString
            lbl_main_description.Text = frm_NapojniceList_MainString
            Dim v_rest As String = ""
            If VarCurObj IsNot Nothing Then
                ' A date left at its default value has year 1 and fails this test. The range
                ' therefore shows only when a real start date was set; the end date itself is not
                ' checked.
                If VarCurObj.Selected_Day_START.Year > 2000 Then
                    v_rest = "( " & VarCurObj.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
                End If
                ' The waiter name is appended even when no date range was shown, so the label may
                ' start with two spaces.
                If VarCurObj.Konobar_Name <> "" Then v_rest &= "  " & VarCurObj.Konobar_Name
            End If
            lbl_rest_description.Text = v_rest

            lbl_Stat1.Text = str_PT_UKUPNO_RACUNI
            lbl_Stat2.Text = str_PT_UKUPNO_NAPOJNICE
            lab_F_options_1.Text = frm_NapojniceList_Fopt_1
            lab_F_options_2.Text = frm_NapojniceList_Fopt_2

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_IzdavanjeNapojnice.Text = frm_NapojniceList_Btn_IZDAVANJE_NAPOJNICE
            UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            UltraButton_PregledSadrzaja.Text = str_Btn_DETALJI_RACUNA
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SET VALUES"
    Public Sub SetData(ByVal InObj As cls_preg_Racuni_NAPOJNICE_List)
        Try
            VarCurObj = InObj
            UltraGrid_Main.DataSource = VarCurObj.ListaRacuna_DView
            ' SetData always resets the order to index 1, so each opening starts sorted by bill
            ' number whatever SortBy_Index held before.
            VarCurObj.SortBy_Index = 1
            Call Apply_SortByCurrentIndex()
            Call UpdateDisplay_TOTALS()
            ' On an empty list no row is activated, so the F5 and Enter handlers later find no
            ' ActiveRow and return.
            If UltraGrid_Main.Rows.Count <> 0 Then
                ' Activating a row fires AfterRowActivate, which also selects it.
                UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activated = True
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The totals; in the waiter's part the tips total shows only where the settings ask for it
    ''' (var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO_TOTAL).
    ''' </summary>
    Private Sub UpdateDisplay_TOTALS()
        Try
            ' The totals are recomputed from the list object each time before they are read. After
            ' a tip is issued this call is what brings the tips total up to date.
            VarCurObj.Recalculate_TOTAL()
            lbl_TOTAL_RACUNI.Text = VarCurObj.TOT_Total_RACUNI.ToString("####,##0.00")
            lbl_TOTAL_NAPOJNICE.Text = VarCurObj.TOT_Total_NAPOJNICE.ToString("####,##0.00")
            Dim v_show_tips As Boolean = True
            ' When Konobar_ID is -1 the tips total is always visible. For any other ID the setting
            ' decides whether the label and its value show.
            If VarCurObj.Konobar_ID <> -1 Then v_show_tips = varConfig_RAD_NAPOJNICE.var_CONFIG_LISTA_NAPOJNICA_KONOBARSKI_DIO_TOTAL
            lbl_Stat2.Visible = v_show_tips
            lbl_TOTAL_NAPOJNICE.Visible = v_show_tips
            ' The caption count is the grid's top-level row count, read after any sort has been
            ' applied.
            UltraGrid_Main.Text = frmPregledi_GridCaption & ":  " & UltraGrid_Main.Rows.Count
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894006" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "SORT"
    ''' <summary>
    ''' The indices 1, 2, 3 and 7 must match the cases in Apply_SortByCurrentIndex. The chooser
    ''' returns the SortIndex value of the picked row.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable
        Dim retDT As New DataTable
        retDT.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        retDT.Columns.Add("SortByName", Type.GetType("System.String"))
        retDT.Rows.Add(1, str_SortBy_BROJEVI_RACUNA)
        retDT.Rows.Add(2, str_SortBy_VRSTE_PLACANJA)
        retDT.Rows.Add(3, str_SortBy_IZNOS)
        retDT.Rows.Add(7, str_SortBy_OSOBA)
        Return retDT
    End Function

    Public Sub Apply_SortByCurrentIndex()
        Try
            Dim v_sort As String = ""
            Dim v_desc As String = ""
            ' Each index maps to one DataView column, sorted ascending, plus the text for the sort
            ' label.
            Select Case VarCurObj.SortBy_Index
                Case 1 : v_sort = "rz_broj" : v_desc = str_SortBy_BROJEVI_RACUNA
                Case 2 : v_sort = "np_name" : v_desc = str_SortBy_VRSTE_PLACANJA
                Case 3 : v_sort = "rz_iznos" : v_desc = str_SortBy_IZNOS
                Case 7 : v_sort = "na_ime" : v_desc = str_SortBy_OSOBA
                ' An unknown index returns before anything changes, so the view's sort, the
                ' description and the label keep their previous values.
                Case Else : Exit Sub
            End Select
            ' Sorting the DataView reorders the bound grid directly; the rows are not reloaded.
            VarCurObj.ListaRacuna_DView.Sort = v_sort
            VarCurObj.SortBy_Description = str_REDOSLIJED & " " & v_desc
            lbl_SortByDescription.Text = VarCurObj.SortBy_Description
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "GUI"
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_rest_description)
            SET_GUI_FORMS_LABEL_SORTBY(lbl_SortByDescription)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat1)
            SET_GUI_FORMS_LABEL_STATIC(lbl_Stat2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_RACUNI)
            SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL_NAPOJNICE)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IzdavanjeNapojnice)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prikaz)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledSadrzaja)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' PC: F-key hints, no touch buttons; touch: the reverse (as the sibling lists).
            Dim is_PC As Boolean = (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC)
            ' On PC the navigation and bottom button panels are hidden and the grid fills the
            ' space. On touch the panels stay and the F-key hints are hidden.
            Panel_Buttons_UpDown.Visible = Not is_PC
            Panel_Bottom_Buttons.Visible = Not is_PC
            If is_PC Then
                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill
            End If
            ' The loop hides all nine buttons on PC and shows them otherwise, whatever the
            ' designer set.
            For Each b As Infragistics.Win.Misc.UltraButton In New Infragistics.Win.Misc.UltraButton() {UltraButton_Redoslijed, UltraButton_IzdavanjeNapojnice, UltraButton_Prikaz, UltraButton_PregledSadrzaja, UltraButton_Cancel, UltraButton_page_up, UltraButton_up, UltraButton_down, UltraButton_page_down}
                b.Visible = Not is_PC
            Next
            lab_F_options_1.Visible = is_PC
            lab_F_options_2.Visible = is_PC
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            ' The height splits the panel into 4 buttons with 3 gaps; the / division gives a
            ' Double that is rounded into the Integer. With a height of 203 and a gap of 4, (203 -
            ' 12) / 4 = 47.75 rounds to 48, and the buttons start at 0, 52, 104 and 156.
            Dim v_h As Integer = (Panel_Buttons_UpDown.Height - 3 * var_RazmakIzmedjuBotuna) / 4
            Dim v_btns() As Infragistics.Win.Misc.UltraButton = {UltraButton_page_up, UltraButton_up, UltraButton_down, UltraButton_page_down}
            For i As Integer = 0 To 3
                v_btns(i).Height = v_h
                v_btns(i).Location = New Point(v_btns(i).Location.X, i * (v_h + var_RazmakIzmedjuBotuna))
            Next
            ' The last button takes whatever height is left, absorbing the rounding. In the
            ' example above, 203 - 156 gives it 47 so that it ends at the panel's edge.
            UltraButton_page_down.Height = Panel_Buttons_UpDown.Height - UltraButton_page_down.Location.Y
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            ' The same split is used across the width for 5 buttons and 4 gaps. The order of the
            ' array below fixes their order from left to right, which differs from the order of
            ' the F-key hints.
            Dim v_w As Integer = (Panel_Bottom_Buttons.Width - 4 * var_RazmakIzmedjuBotuna) / 5
            Dim v_btns() As Infragistics.Win.Misc.UltraButton = {UltraButton_Redoslijed, UltraButton_Prikaz, UltraButton_PregledSadrzaja, UltraButton_IzdavanjeNapojnice, UltraButton_Cancel}
            For i As Integer = 0 To 4
                v_btns(i).Width = v_w
                v_btns(i).Location = New Point(i * (v_w + var_RazmakIzmedjuBotuna), v_btns(i).Location.Y)
            Next
            ' The Cancel button is widened or narrowed to end exactly at the panel's right edge.
            UltraButton_Cancel.Width = Panel_Bottom_Buttons.Width - UltraButton_Cancel.Location.X
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the active row keeps activation and selection highlight on the same row
            ' when rows are moved through by keys or by the navigation buttons.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' All columns are first hidden and made read-only; the appearance helpers below then
            ' decide which columns show.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE
            mod_ultra_grid_racun_SetAppereance_BillList_FULL(UltraGrid_Main)
            ' The view is set to VIEW_6 and StartOption_PRIKAZ is called at once, so the first
            ' layout applied is MAIN_6 and the next F9 starts again at VIEW_0.
            enum_RacuniListView = Enum_Racuni_View_Index.VIEW_6
            StartOption_PRIKAZ()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>Writes the bill's tip into the active row (as frm_Manag_NAPOJNICA_Dostava_Odabranih does).</summary>
    Private Sub UltraGrid_Main_UpdateActiveRow_Napojnica(ByVal InObj As cls_main_RACUN)
        Try
            ' The keys are column names of the bill list, and the values are converted the same
            ' way they are stored in the database.
            Dim v_values As New Dictionary(Of String, Object) From {
                {"rz_fis_nap_uuid", mod_convert_data_APP_To_DB_Get_TEXT(InObj.Fisk_Nap_uuid)},
                {"rz_fis_nap_vrijeme_slanja", mod_convert_data_APP_To_DB_Get_DATE(InObj.Fisk_Nap_vrijeme_slanja)},
                {"rz_fis_nap_vrijeme_obrade", mod_convert_data_APP_To_DB_Get_DATE(InObj.Fisk_Nap_vrijeme_obrade)},
                {"rz_fis_nap_iznos", InObj.Fisk_Nap_Iznos},
                {"rz_fis_nap_pl_id_fk", mod_convert_data_APP_To_DB_Get_INTEGER(InObj.Fisk_Nap_Placanje_ID)},
                {"NP_NAZIV_NAPOJNICA", mod_convert_data_APP_To_DB_Get_TEXT(InObj.Fisk_Nap_Placanje_Name)},
                {"rz_fis_nap_np", mod_convert_data_APP_To_DB_Get_TEXT(InObj.Fisk_Nap_np)},
                {"rz_fis_nap_fiskalizirano", InObj.Fisk_Nap_Fiskalizirano},
                {"rz_fis_nap_fiskalizirano_str", If(InObj.Fisk_Nap_Fiskalizirano, str_DA, str_NE)},
                {"rz_fis_nap_naknadna_dostava", InObj.Fisk_Nap_NaknadnaDostava},
                {"rz_fis_nap_naknadna_dostava_str", If(InObj.Fisk_Nap_NaknadnaDostava, str_DA, str_NE)}}
            For Each kv As KeyValuePair(Of String, Object) In v_values
                ' Only columns that exist in the active row are written, so a list without some
                ' tip column skips that value instead of throwing.
                If UltraGrid_Main.ActiveRow.Cells.Exists(kv.Key) Then UltraGrid_Main.ActiveRow.Cells(kv.Key).Value = kv.Value
            Next
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894034" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "EVENTI NA BUTTON"
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                             Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim varULTRA_button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The pressed button's Name is passed to the navigation helper, so renaming these
            ' buttons changes what the helper receives.
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, varULTRA_button.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                      Handles UltraButton_IzdavanjeNapojnice.Click, UltraButton_Redoslijed.Click, UltraButton_PregledSadrzaja.Click,
                                              UltraButton_Prikaz.Click, UltraButton_Cancel.Click
        Try
            Dim varEventSource As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The dispatch goes by control name; a button that is renamed in the designer would
            ' match no case and do nothing.
            Select Case varEventSource.Name
                Case "UltraButton_IzdavanjeNapojnice" : StartOption_IZDAVANJE_NAPOJNICE()
                Case "UltraButton_Redoslijed" : StartOption_REDOSLIJED()
                Case "UltraButton_PregledSadrzaja" : StartOption_DETALJI_RACUNA()
                Case "UltraButton_Prikaz" : StartOption_PRIKAZ()
                ' Cancel closes the form the same way Escape does.
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894021" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "START ACTIONS"
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim varForm As New frm_Pub_LIST_SELECT_SORTBY
            Call varForm.SetData(GetDatatable_REDOSLIJED)
            varForm.ShowDialog()
            If varForm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The index read here goes straight into VarCurObj, so the chosen order is kept on
                ' the list object, not only in the grid.
                VarCurObj.SortBy_Index = CInt(varForm.sel_SortByRow.Cells("SortIndex").Value)
                Call Apply_SortByCurrentIndex()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_DETALJI_RACUNA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            ' The full bill is loaded from the database by its key and not built from the grid
            ' row. When no bill is found nothing is shown.
            Dim objCN As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value))
            If objCN IsNot Nothing Then
                Dim VarForm As New frm_Pregledi_RACUN_Item
                VarForm.SetData(objCN)
                VarForm.ShowDialog()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("1894025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Sub StartOption_PRIKAZ()
        Try
            Select Case enum_RacuniListView
                Case Enum_Racuni_View_Index.VIEW_0
                    ' Each case applies one layout and then moves the index on, so the views cycle
                    ' 0 to 6 and back to 0.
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
            Call mod_log_ErrorFileWrite("1894026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F5: puts a tip on the active bill. Refused on a reversal bill, on a bill whose tip is already
    ''' fiscalized, and on a bill issued more than 48 hours ago (the rule of the late tip delivery).
    ''' The amount is typed in; the payment type is the bill's own when the settings say so
    ''' (var_CONFIG_NAPOJNICA_AUTO_PLACANJE), else chosen. The tip is fiscalized where the bill is
    ''' (FISKALIZACIJA_1 with fiscalization on) and stored on the bill in either case.
    ''' </summary>
    Public Sub StartOption_IZDAVANJE_NAPOJNICE()
        Try
            ' Without an active row, for example on an empty list, the method does nothing.
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            Dim v_id As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)
            ' The bill is reloaded from the database so that the checks below see its stored tip
            ' state, not a grid value that may be out of date.
            Dim varObj As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(v_id)
            If varObj Is Nothing Then Exit Sub

            ' A bill marked "S", or one that points to a positive source bill, is refused before
            ' any input is asked for.
            If varObj.Fisk_storno_sign = "S" OrElse varObj.Fisk_racun_source_id > 0 Then
                Dim frmE As New frm_Pub_MESSAGEBOX(frm_NapojniceList_MsgBox_StornoRacun, Enum_MessageBox.MSG_ERROR)
                frmE.ShowDialog()
                Exit Sub
            End If
            ' Only a tip already fiscalized blocks issuing again. A tip stored earlier without
            ' fiscalization can be issued anew and overwrites the stored one.
            If varObj.Fisk_Nap_Fiskalizirano Then
                Dim frmE As New frm_Pub_MESSAGEBOX(frm_NapojniceList_MsgBox_NapojnicaVecIzdana, Enum_MessageBox.MSG_ERROR)
                frmE.ShowDialog()
                Exit Sub
            End If
            ' Floor keeps whole hours, so 47.9 hours gives 47 and is allowed, while exactly 48.0
            ' hours gives 48 and is refused.
            Dim varRAZLIKA As Integer = Math.Floor(mod_public_Get_TimeSpan(varObj.Nadnevak_Vrijeme, Now).TotalHours)
            If varRAZLIKA > 47 Then
                Dim frmE As New frm_Pub_MESSAGEBOX(frm_NapojniceList_MsgBox_Error_RacunIzdanViseOd48Sati, Enum_MessageBox.MSG_ERROR)
                frmE.ShowDialog()
                Exit Sub
            End If

            ' The input starts with the bill's current tip amount as its default value.
            Dim v_iznos As Double = mod_Input_INSERT_DOUBLE(varObj.Fisk_Nap_Iznos, frm_NapojniceList_Input_IZNOS_NAPOJNICE, False)
            ' Both the cancel value and any amount of zero or less end the method before anything
            ' on the bill changes.
            If v_iznos = var_Enum_KEYBOARD_NR_CANCELED OrElse v_iznos <= 0 Then Exit Sub
            ' Rounding to 2 decimals means the confirmation, the stored amount and the amount sent
            ' all use the same value, for example 12.345 becomes 12.35 or 12.34 depending on how
            ' the helper rounds.
            v_iznos = mod_public_ROUND_DOUBLE(v_iznos, 2)

            ' In automatic mode the tip takes the bill's own payment ID, name and main category.
            ' Only the local object changes; nothing is stored until the archive update further
            ' down.
            If varConfig_RAD_NAPOJNICE.var_CONFIG_NAPOJNICA_AUTO_PLACANJE Then
                varObj.Fisk_Nap_Placanje_ID = varObj.Racun_Placanje_ID
                varObj.Fisk_Nap_Placanje_Name = varObj.Racun_Placanje_Name
                varObj.Fisk_Nap_Placanje_MainCategory_ID = varObj.Racun_Placanje_MainCategory_ID
            Else
                Dim frmPl As New frm_Konobar_OPCIJE_NACINI_PLACANJA
                frmPl.SetDataAndDisplay(var_DTable_NACINI_PLACANJA)
                frmPl.ShowDialog()
                ' Closing the chooser without OK, or with no row picked, ends the method with
                ' nothing stored.
                If frmPl.DialogResult <> Windows.Forms.DialogResult.OK OrElse frmPl.PaymentTypeRow Is Nothing Then Exit Sub
                varObj.Fisk_Nap_Placanje_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frmPl.PaymentTypeRow.Cells.Item("np_id_pk").Value)
                varObj.Fisk_Nap_Placanje_Name = mod_convert_data_APP_To_DB_Get_TEXT(frmPl.PaymentTypeRow.Cells.Item("np_name").Value)
                varObj.Fisk_Nap_Placanje_MainCategory_ID = mod_convert_data_APP_To_DB_Get_INTEGER(frmPl.PaymentTypeRow.Cells.Item("np_category_fk").Value)
            End If

            ' The question shows the amount with group separators and two decimals, followed by
            ' the payment name, so the user confirms exactly what will be stored.
            Dim frmAsk As New frm_Pub_MESSAGEBOX(frm_NapojniceList_MsgBox_Izdavanje_ASK & vbNewLine & v_iznos.ToString("####,##0.00") & "  " & varObj.Fisk_Nap_Placanje_Name, Enum_MessageBox.MSG_QUESTION)
            frmAsk.ShowDialog()
            ' Any answer except OK stops here, and the payment fields already set on the local
            ' object are discarded with it.
            If frmAsk.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

            ' All tip fields are reset before sending: both flags false, no error text, send time
            ' now. Values left from an earlier attempt therefore cannot leak into this one.
            varObj.Fisk_Nap_Iznos = v_iznos
            ' The payment letter is derived from the main category of the chosen payment type, so
            ' both payment paths above must set that category.
            varObj.Fisk_Nap_np = mod_fiskalizacija_Get_PAY_TYPE_LETTER_From_Categpry_ID(varObj.Fisk_Nap_Placanje_MainCategory_ID)
            varObj.Fisk_Nap_NaknadnaDostava = False
            varObj.Fisk_Nap_Fiskalizirano = False
            varObj.Fisk_Nap_greska = ""
            varObj.Fisk_Nap_vrijeme_slanja = Now
            ' A new GUID is made on every issue, so each attempt carries its own identifier.
            varObj.Fisk_Nap_uuid = System.Guid.NewGuid.ToString

            Dim v_Greska As String = ""
            ' Only a bill of type FISKALIZACIJA_1 with fiscalization switched on is sent.
            ' Otherwise the tip is stored unfiscalized with its send time still set.
            If mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(varObj) = Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 AndAlso varConfig_FISKALIZACIJA.v_UseFiskalizacija Then
                Dim varForm_Fiskalizacija As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, pubCertifikat, Enum_WebService_Info.NAPOJNICA_SINGLE, varObj, varConfig_LICENCE_WORK.var_ADD_DEMO, var_DatabaseObject)
                varForm_Fiskalizacija.ShowDialog()
                ' The wait form may return an updated bill, which then replaces the local one;
                ' when it returns none the local object is used unchanged.
                If varForm_Fiskalizacija.var_ResultObject IsNot Nothing Then varObj = varForm_Fiskalizacija.var_ResultObject
                ' The form's error text takes precedence; the error stored on the bill is used
                ' only when the form reported none.
                If varForm_Fiskalizacija.Var_ErrorDescription <> "" Then
                    v_Greska = varForm_Fiskalizacija.Var_ErrorDescription
                ElseIf varObj.Fisk_Nap_greska <> "" Then
                    v_Greska = varObj.Fisk_Nap_greska
                End If
                ' An unsent tip keeps no send time (it is delivered later from the unsigned list).
                If v_Greska <> "" Then
                    ' On any error the tip is forced back to unfiscalized, even if the returned
                    ' object said otherwise.
                    varObj.Fisk_Nap_Fiskalizirano = False
                    varObj.Fisk_Nap_vrijeme_slanja = Nothing
                End If
            End If

            ' The tip is stored whether or not sending worked, and the object returned by the
            ' update is the one written into the grid.
            varObj = var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_NAPOJNICE_ARCHIVE(varObj)
            ' The grid row is updated in place and not reloaded, so the new tip values show
            ' without losing the current sort or position.
            Call UltraGrid_Main_UpdateActiveRow_Napojnica(varObj)
            Call UpdateDisplay_TOTALS()
            ' This refreshes the main form's count of unfiscalized bills, which a failed tip may
            ' have changed.
            memfrm_frmMain.StartAction_BrojNefiskaliziranihRacuna()

            ' The error message is shown only after the tip is stored. The user therefore sees the
            ' failure while the bill already holds the unsigned tip.
            If v_Greska <> "" Then
                Dim frmErr As New frm_Pub_MESSAGEBOX_ERROR_FISKALIZACIJA(frm_NapojniceList_MsgBox_Error_Fiskalizacija & " : " & v_Greska)
                frmErr.ShowDialog()
            Else
                Dim VarFrmMsg As New frm_Pub_MESSAGEBOX(frm_NapojniceList_MsgBox_Info_NapojnicaIzdana, Enum_MessageBox.MSG_INFO)
                VarFrmMsg.ShowDialog()
            End If
            ' Refresh and DoEvents repaint the updated row before the method returns to the key or
            ' click handler.
            UltraGrid_Main.Refresh()
            Application.DoEvents()
        Catch ex As Exception
            ' An unexpected exception is both logged and shown, unlike the other handlers here,
            ' which only log. The outcome stays visible to the user even when the store step
            ' throws.
            Call mod_log_ErrorFileWrite("1894030" & vbNewLine & ex.ToString)
            Dim FRM_MSGB As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            FRM_MSGB.ShowDialog()
        End Try
    End Sub
#End Region

End Class
