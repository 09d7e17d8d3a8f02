' Lists sirovine records in an Infragistics UltraGrid bound to the DataView of a
' cls_osn_SIROVINA_List object, and drives sorting, filtering, incremental search, viewing,
' adding, editing, deleting, bulk PDV-group change, printing and export from it. The caller hands
' the list object in through SetData, which binds the grid and reapplies sort, filter description,
' search text and row colours. Function keys and touch buttons mostly end in the same StartOption
' methods. Each of those opens a modal form and, on OK, either reshapes the DataView in memory or
' reloads from the database through Reload_All_Data_From_Database, which rebuilds the list and
' reselects a row. Layout follows the licensed program type: PC shows a full-size grid with key
' hints, while any other type shows touch buttons that are resized whenever their panels are.
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Var_CurrentList_Obj is Nothing until SetData runs. Sorting, filtering, search, reload and every
''' print path dereference it, so SetData has to be called before the user can act on the form.
''' Database reloads do not edit the object in place: they replace it with a fresh list object and
''' copy the sort and filter settings across by hand.
''' </summary>
Public Class frm_Osnovno_SIROVINE_List

#Region "Module level objects"

    'Current list object
    Public Var_CurrentList_Obj As cls_osn_SIROVINA_List

#End Region

#Region "Form functions and methods"

    'Public sub new
    Public Sub New()
        ' Steps run in a fixed order. InitializeComponent must come first, because every later
        ' step touches designer controls. The labels are then blanked, localised and styled, and
        ' the advanced-search and border settings are applied last. Any exception is only written
        ' to the log, so the form can still open partly set up.
        Try
            InitializeComponent()

            'DEFAULT FILTER
            lbl_filter.Text = ""
            lbl_search.Text = ""

            'Set all static strings
            SetAllStaticStrings()

            'Display form based on screen size
            Display_GUI()

            'Modify if ADVANCED SEARCH is OFF
            If varConfig_ADVANCED_SEARCH = False Then
                ' With advanced search off, the search caption and the search text are hidden.
                ' Typing in the grid then jumps to the first name starting with the typed letter
                ' instead of filtering (see UltraGrid_Main_KeyPress).
                lbl_stat_2.Visible = False
                lbl_search.Visible = False
            End If

            ' A fixed single border gives the form a visible, non-resizable frame; with the
            ' toolbar option off, the form has no frame at all.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' Each catch block in this class writes a different numeric tag before the full
            ' exception text, so any log entry can be traced back to the method that wrote it.
            mod_log_ErrorFileWrite("8652700000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Form window general KEY char
    Private Sub frm_Osnovno_SIROVINE_List_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'Chooose case based on KEY pressed
            Select Case e.KeyCode

                ' F2, F3, F5, F6, F7, F8 and F12 call the same StartOption methods as the touch
                ' buttons in UltraButton_All_Click, so the keyboard and touch paths behave the
                ' same.
                Case Windows.Forms.Keys.F2
                    'PROMJENI REDOSLIJED
                    StartOption_LISTA_SIROVINA_REDOSLJED()
                Case Windows.Forms.Keys.F3
                    'PROMJENI PDV GRUPU AUTOMATSKI
                    StartOption_LISTA_SIROVINA_AUTO_PDV()
                Case Windows.Forms.Keys.F5
                    'UPIS NOVOG ARTIKLA
                    StartOption_LISTA_SIROVINA_UPIS()
                Case Windows.Forms.Keys.F6
                    'IZMJENA
                    StartOption_LISTA_SIROVINA_IZMJENA()
                Case Windows.Forms.Keys.F7
                    'TISAK
                    StartOption_LISTA_SIROVINA_TISAK()

                Case Windows.Forms.Keys.F8
                    'BRISANJE
                    StartOption_LISTA_SIROVINA_BRISI()
                Case Windows.Forms.Keys.F12
                    'FILTER
                    StartOption_SIROVINE_FILTER()

                ' Enter opens the active row in read-only mode. If no row is active,
                ' StartOption_LISTA_SIROVINA_PREGLED_PODATAKA does nothing.
                Case Windows.Forms.Keys.Enter
                    'PREGLED PODATAKA
                    StartOption_LISTA_SIROVINA_PREGLED_PODATAKA()

                ' The calculator is shown modally and changes nothing on this form.
                Case Windows.Forms.Keys.F10
                    'CALCULATOR
                    memFrm_Calculator.ShowDialog()
                Case Windows.Forms.Keys.F11
                    ' F11 has no button counterpart. It clears the incremental search, but only
                    ' while advanced search is on.
                    StartOption_PONISTI_PRETRAGU()
                ' Escape closes the form with OK, whereas the Cancel button closes it with Cancel,
                ' so a caller that checks DialogResult can tell the two apart.
                Case Windows.Forms.Keys.Escape
                    'IZLAZ
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                ' F4 and F9 are matched but do nothing, and any key not listed falls through the
                ' Select with no effect.
                Case Windows.Forms.Keys.F4
                    'nista za sada
                Case Windows.Forms.Keys.F9
                    'nista za sada


            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Set data
    Public Sub SetData(InObj As cls_osn_SIROVINA_List)
        ' SetData is the single entry point for data. It binds the grid to the list's DataView,
        ' sorts it (which also recolours rows), derives the filter description, then re-runs the
        ' stored search and redisplays the filter. Finally it sets the caption to the caption
        ' string plus the number of rows the grid holds after filtering.
        ' Reload_All_Data_From_Database and the bulk PDV change both come back through here.
        Try
            'KEEP DATA SOURCE
            Me.Var_CurrentList_Obj = InObj

            'SET DATAVIEW SOURCE for grid
            Me.UltraGrid_Main.DataSource = Var_CurrentList_Obj.Lista_DView

            'SORT LIST AND SET LABEL
            Apply_GridListSort()

            'SET MAIN FILTER DESCRIPTION
            Select Case Var_CurrentList_Obj.Filter_Main_Index
                ' The description always comes from Filter_Main_Index, so it overwrites whatever
                ' description the object carried. Index 0, and any value outside 0–2 (for example
                ' 5), both give the "all" text.
                Case 0
                    'SVI
                    Var_CurrentList_Obj.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_SVI
                Case 1
                    'AKTIVNI
                    Var_CurrentList_Obj.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_AKTIVNI
                Case 2
                    'NEAKTIVNI
                    Var_CurrentList_Obj.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_NEAKTIVNI
                Case Else
                    'SVI
                    Var_CurrentList_Obj.Filter_Main_Description = str_frmARTIKLIlist_FilterOption_SVI
            End Select

            ' The label shows the saved search text. After a database reload that text is empty,
            ' so the label is cleared. The search call below then stores the same text again,
            ' applies it as the row filter and recolours the rows.
            lbl_search.Text = Var_CurrentList_Obj.Filter_Search_Text


            'SEARCH
            Grid_START_SEARCH_ADVANCED_MAIN(Var_CurrentList_Obj.Filter_Search_Text)

            'REDISPLAY FILTER
            RedisplayFilter()

            'SET CAPITON OF GRID
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_SIROVINE & " " & Me.UltraGrid_Main.Rows.Count

        Catch ex As Exception
            ' The database error helper turns the exception text into a user message, which is
            ' shown in a modal box before the full text is logged. Here the user sees the failure,
            ' unlike the methods that only log.
            Dim err_msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msgCLS As New frm_Pub_MESSAGEBOX(err_msg, Enum_MessageBox.MSG_ERROR)
            msgCLS.ShowDialog()
            mod_log_ErrorFileWrite("8652700002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Set all static strings
    Public Sub SetAllStaticStrings()
        ' Runs once from the constructor. The window caption and the headline label share one
        ' string.
        Try
            'Static labels
            Me.lbl_stat_2.Text = str_PT_PRETRAGA

            'Localisation for form
            Me.Text = str_Admin_ListBig_MainString_LISTA_SIROVINA
            Me.lbl_main.Text = str_Admin_ListBig_MainString_LISTA_SIROVINA

            ' These two labels hold the function-key hints. Display_GUI shows them only in the PC
            ' layout.
            Me.lab_F_options_1.Text = str_Admin_ListBig_Foption1_LISTA_SIROVINA
            Me.lab_F_options_2.Text = str_Admin_ListBig_Foption2_LISTA_SIROVINA

            'Locatisation for buttons
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            ' Only the eight action buttons get text here; the Keyboard, Cancel and four
            ' navigation buttons keep their designer text.
            UltraButton_Upis.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisi.Text = str_Btn_BRISI
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_AutoChange_PDV.Text = str_Btn_AUTO_IZMJENA_PDV_GRUPE
            UltraButton_PregledPodataka.Text = str_Btn_DETALJNI_PRIKAZ
            UltraButton_Filter.Text = str_Btn_FILTER


        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Set Grid ListSort
    Public Sub Apply_GridListSort()
        ' Sorting happens on the in-memory DataView only, with no database call. Only indices 1–4
        ' are handled. Any other SortBy_Index leaves the view's sort, the stored description and
        ' the label exactly as they were, and the rows are recoloured in every case.
        Try
            'Select case based on sort by INDEX
            Select Case Var_CurrentList_Obj.SortBy_Index
                Case 1
                    ' A single column name in DataView.Sort sorts ascending. For example, index 1
                    ' orders the rows by si_ime, and the label reads the order word followed by
                    ' the name-sort word.
                    Me.Var_CurrentList_Obj.Lista_DView.Sort = "si_ime"
                    Me.Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV
                Case 2
                    Me.Var_CurrentList_Obj.Lista_DView.Sort = "sysk_name"
                    Me.Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_KATEGORIJA
                Case 3
                    Me.Var_CurrentList_Obj.Lista_DView.Sort = "gs_name"
                    Me.Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_GRUPA
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_GRUPA
                Case 4
                    Me.Var_CurrentList_Obj.Lista_DView.Sort = "si_type_string"
                    Me.Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TIP
                    Me.lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_TIP


            End Select

            'REDISPLAY GRID FORECOLOR
            RedisplayGridForeColor()

        Catch ex As Exception
            ' Failures are shown to the user through the database error helper and also logged.
            Dim err_msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msgCLS As New frm_Pub_MESSAGEBOX(err_msg, Enum_MessageBox.MSG_ERROR)
            msgCLS.ShowDialog()
            mod_log_ErrorFileWrite("8652700004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Create SotrBy List for SIROVINE
    Private Function CreateSortByList_Sirovine() As DataTable
        ' The SortIndex values 1–4 must stay in step with the cases in Apply_GridListSort. The
        ' sort dialog returns the chosen row's SortIndex, which is stored unchanged as
        ' SortBy_Index.
        Dim new_table As New DataTable
        new_table.Columns.Add("SortIndex", System.Type.GetType("System.Int32"))
        new_table.Columns.Add("SortByName", System.Type.GetType("System.String"))

        ' The table is rebuilt on every sort request, so the captions always use the current
        ' localised strings.
        new_table.Rows.Add(New Object() {1, str_SortBy_NAZIV})
        new_table.Rows.Add(New Object() {2, str_SortBy_KATEGORIJA})
        new_table.Rows.Add(New Object() {3, str_SortBy_GRUPA})
        new_table.Rows.Add(New Object() {4, str_SortBy_TIP})

        Return new_table
    End Function

    'Create Filter option DTable for SIROVINE
    Private Function CreateFilter_SIROVINE_DTable() As DataTable
        ' The FilterIndex values 0–2 must match both the description cases in SetData and the
        ' Query_IS_ACTIVE mapping in StartOption_SIROVINE_FILTER. The table is built only once and
        ' then kept in FILTER_OPTIONS_SIROVINE_dtable.
        Dim new_table As New DataTable
        new_table.Columns.Add("FilterIndex", System.Type.GetType("System.Int32"))
        new_table.Columns.Add("FilterName", System.Type.GetType("System.String"))

        new_table.Rows.Add(New Object() {0, str_Admin_ListBig_FilterOption_SVE_SIROVINE})
        new_table.Rows.Add(New Object() {1, str_Admin_ListBig_FilterOption_AKTIVNE_SIROVINE})
        new_table.Rows.Add(New Object() {2, str_Admin_ListBig_FilterOption_NEAKTIVNE_SIROVINE})

        Return new_table
    End Function

    'Display form based on screen size
    Private Sub Display_GUI()
        ' Colours and fonts come from the shared skin helpers first. The program type then decides
        ' which controls are visible.
        Try
            'Set frm periferals
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Set objetcs
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_SORTBY(Me.lbl_sortBy)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_2)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_search)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)
            ' The grid gets the common list styling here; its column layout is set separately in
            ' UltraGrid_Main_InitializeLayout.
            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Filter)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_AutoChange_PDV)

            ' The Keyboard button sits in the up/down panel: Panel_Buttons_UpDown_Resize stacks it
            ' as the fifth button there.
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_PregledPodataka)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            'Set display based on program type
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'PC
                Me.PanelMain2.Dock = DockStyle.Fill
                ' In the PC layout the grid fills the main panel, and both touch panels and all
                ' their buttons are hidden. The user then works through the function keys handled
                ' in KeyDown.
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Filter.Visible = False
                Me.UltraButton_Upis.Visible = False
                Me.UltraButton_Izmjena.Visible = False

                Me.UltraButton_Brisi.Visible = False
                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_AutoChange_PDV.Visible = False
                Me.UltraButton_Keyboard.Visible = False
                Me.UltraButton_PregledPodataka.Visible = False

                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                ' The key hints appear only in this layout, because here the function keys are the
                ' only way to reach the actions.
                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else
                'PREKRIVAJUCI PRIKAZ

                Me.UltraButton_Redoslijed.Visible = True
                ' In the touch layout every button is shown and the key hints are hidden. The
                ' Visible property of the two button panels is not changed in this branch.
                Me.UltraButton_Filter.Visible = True
                Me.UltraButton_Upis.Visible = True
                Me.UltraButton_Izmjena.Visible = True

                Me.UltraButton_Brisi.Visible = True
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_AutoChange_PDV.Visible = True
                Me.UltraButton_Keyboard.Visible = True
                Me.UltraButton_PregledPodataka.Visible = True

                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700006" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Reload Data after Changes"

    'Reload all data from database
    Private Sub Reload_All_Data_From_Database(Sirovina_ID As Integer, sel_row_idex As Integer)
        ' Sirovina_ID and sel_row_idex choose which row is selected after the reload. With -1 and
        ' -1 (filter change), the first row is selected. With a real ID (insert or edit), the row
        ' with that si_id_pk is looked up, and the row at sel_row_idex is used if no such row
        ' exists. With -1 and an index (delete), the row at that index is selected: deleting row 4
        ' selects whatever row now sits at index 4. Nothing is selected when the list is empty,
        ' and AfterRowActivate is then called directly to repaint the highlight.
        Try
            'IF SIROVINA_ID <> -1 THAN TRY TO FIND ROW BASED OB ID, IF SIROVINA_ID = -1 THAN WE HAVE TO SELECT ROW BASED IN ROW_INDEX

            'INITIALIZE OBJ
            Dim list_obj As cls_osn_SIROVINA_List

            'GET DATA BY SORT AND FILTER 
            list_obj = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(Me.Var_CurrentList_Obj)

            'SET ORIGINAL SORT AND FILTER
            list_obj.SortBy_Index = Me.Var_CurrentList_Obj.SortBy_Index
            ' The fresh object from the database does not carry the form's settings, so sort and
            ' filter are copied back. This lets SetData reapply the same order and description.
            list_obj.SortBy_Description = Me.Var_CurrentList_Obj.SortBy_Description
            list_obj.Filter_Main_Index = Me.Var_CurrentList_Obj.Filter_Main_Index
            list_obj.Filter_Main_Description = Me.Var_CurrentList_Obj.Filter_Main_Description
            ' Every reload clears the incremental search, so after an insert, edit, delete or
            ' filter change the grid shows all rows the query returned.
            list_obj.Filter_Search_Text = ""

            'SET DATA
            SetData(list_obj)

            ''''''''
            'SELECT ACTIVE ROW
            If Me.UltraGrid_Main.Rows.Count <> 0 Then
                'SELECT ROW
                If Sirovina_ID = -1 And sel_row_idex = -1 Then
                    'MUST BE NEW ROW THEN SELECT FIRST ROW
                    mod_ultra_grid_SelectRow_First(Me.UltraGrid_Main)
                ElseIf Sirovina_ID <> -1 Then
                    'MODIFIED ROW
                    If mod_ultra_grid_SelectRow_ByValue(Me.UltraGrid_Main, "si_id_pk", Sirovina_ID) = False Then mod_ultra_grid_SelectRow_ByIndex(Me.UltraGrid_Main, sel_row_idex)
                Else
                    'scenario when ROW DELETE
                    mod_ultra_grid_SelectRow_ByIndex(Me.UltraGrid_Main, sel_row_idex)
                End If

                'DISPLAY SELECTED ROW TEXT
                Me.UltraGrid_Main_AfterRowActivate(Nothing, Nothing)
            End If


        Catch ex As Exception
            ' Failures here are only logged; the grid keeps whatever SetData managed to bind.
            mod_log_ErrorFileWrite("43456455735" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GUI events"

    'GUI Panel_Buttons_UpDown RESIZE
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            'Set local var
            Dim btn_count As Integer = 5
            ' The available height is split among five buttons with four gaps. For example, with a
            ' height of 503 and a gap of 5: (503 − 20) / 5 = 96.6. VB's "/" returns a Double, and
            ' assigning it to an Integer rounds it, giving 97.
            Dim part_y As Integer = Me.Panel_Buttons_UpDown.Height

            'Calculate new button height
            Dim btn_height As Integer = ((part_y - (btn_count - 1) * var_RazmakIzmedjuBotuna) / btn_count)

            'Set button height
            Me.UltraButton_page_up.Height = btn_height
            Me.UltraButton_up.Height = btn_height
            Me.UltraButton_down.Height = btn_height
            Me.UltraButton_page_down.Height = btn_height
            Me.UltraButton_Keyboard.Height = btn_height

            'Set button location
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            ' Only the Y coordinate changes; each button keeps its designer X. Button n (counting
            ' from 0) starts at n × (height + gap).
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, 1 * btn_height + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * btn_height + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * btn_height + 3 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_Keyboard.Location = New Point(Me.UltraButton_Keyboard.Location.X, 4 * btn_height + 4 * var_RazmakIzmedjuBotuna)

            ' The last button is stretched or shrunk to the panel's bottom edge, which absorbs the
            ' rounding. In the 503 example it starts at 4 × 97 + 20 = 408 and gets a height of 95.
            Me.UltraButton_Keyboard.Height = part_y - Me.UltraButton_Keyboard.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'GUI Panel_Bottom_Buttons RESIZE
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        ' Nine bottom buttons share the panel width with eight gaps between them.
        Try
            'Set local var
            Dim btn_count As Integer = 9
            ' For example, with a width of 900 and a gap of 5: (900 − 40) / 9 = 95.56, which
            ' rounds to 96 on assignment to the Integer.
            Dim part_x As Integer = Me.Panel_Bottom_Buttons.Width
            Dim part_y As Integer = Me.Panel_Bottom_Buttons.Height

            'Calculate new button width
            Dim btn_width As Integer = ((part_x - (btn_count - 1) * var_RazmakIzmedjuBotuna) / btn_count)

            'Set button width
            Me.UltraButton_Redoslijed.Width = btn_width
            Me.UltraButton_Upis.Width = btn_width
            Me.UltraButton_Izmjena.Width = btn_width
            Me.UltraButton_Brisi.Width = btn_width

            Me.UltraButton_Filter.Width = btn_width
            Me.UltraButton_PregledPodataka.Width = btn_width
            Me.UltraButton_AutoChange_PDV.Width = btn_width

            Me.UltraButton_Tisak.Width = btn_width
            Me.UltraButton_Cancel.Width = btn_width

            'Set button location
            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            ' On screen, left to right, the buttons run: sort order, filter, insert, edit, delete,
            ' detail view, PDV change, print, cancel. This order differs from the order in which
            ' the widths are set above.
            Me.UltraButton_Filter.Location = New Point(1 * btn_width + var_RazmakIzmedjuBotuna, Me.UltraButton_Filter.Location.Y)
            Me.UltraButton_Upis.Location = New Point(2 * btn_width + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_Upis.Location.Y)
            Me.UltraButton_Izmjena.Location = New Point(3 * btn_width + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_Izmjena.Location.Y)
            Me.UltraButton_Brisi.Location = New Point(4 * btn_width + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Brisi.Location.Y)
            Me.UltraButton_PregledPodataka.Location = New Point(5 * btn_width + 5 * var_RazmakIzmedjuBotuna, Me.UltraButton_PregledPodataka.Location.Y)
            Me.UltraButton_AutoChange_PDV.Location = New Point(6 * btn_width + 6 * var_RazmakIzmedjuBotuna, Me.UltraButton_AutoChange_PDV.Location.Y)
            Me.UltraButton_Tisak.Location = New Point(7 * btn_width + 7 * var_RazmakIzmedjuBotuna, Me.UltraButton_Tisak.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(8 * btn_width + 8 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)

            ' Cancel takes whatever width remains. In the 900 example it starts at 8 × 96 + 40 =
            ' 808 and gets 92 pixels instead of 96.
            Me.UltraButton_Cancel.Width = part_x - Me.UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'GUI Panel_Search RESIZE
    Private Sub Panel_Search_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles panel_pretraga.Resize
        ' The search panel is split into two halves with a 5-pixel margin: caption on the left,
        ' search text on the right. For example, a width of 600 gives two labels 290 wide, at X 5
        ' and X 305.
        Try
            'Calculate subsections
            Dim part_x As Integer = Me.panel_pretraga.Width

            'Calc new positions
            Me.lbl_stat_2.Width = (part_x / 2) - 10
            Me.lbl_search.Width = (part_x / 2) - 10

            Me.lbl_stat_2.Location = New Point(5, 0)
            Me.lbl_search.Location = New Point((part_x / 2) + 5, 0)

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700009" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Grid - Advanced Search functions"

    'START advanced search if option is turned ON
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        ' With advanced search on, every printable character is appended to the search text and
        ' the filter is re-run; typing "s" then "o" filters on names containing "so". Control
        ' characters such as Backspace, Enter and Escape are skipped here, and Backspace is
        ' handled in KeyUp instead. With advanced search off, the key only moves to the first name
        ' starting with that character.
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                'Select case based on KEY pressed
                If Char.IsControl(e.KeyChar) = False Then
                    'ADD KEY PRESSED
                    lbl_search.Text = lbl_search.Text & e.KeyChar.ToString

                    'START SEARCH
                    Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                End If

            Else
                'VARCONFIG_ADVANCED OFF
                '''''''''''''''''''''''
                'Navigate to first leeter
                mod_ultra_grid_SelectRow_ByFirstLetter(Me.UltraGrid_Main, "si_ime", e.KeyChar)
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid_Main.KeyUp
        ' Backspace has KeyValue 8. It removes the last character and re-runs the search, so "sol"
        ' becomes "so". When the text is already empty, nothing happens.
        Try
            'keyValue for BACKSPACE is --> e.keyvalue = 8
            If varConfig_ADVANCED_SEARCH = True Then
                Select Case e.KeyValue
                    Case 8
                        'CONTROL IF SOMETHING WAS PRESSED
                        If lbl_search.Text <> "" Then
                            'REMOVE LAST CHARACTER                    
                            lbl_search.Text = lbl_search.Text.Substring(0, lbl_search.Text.Length - 1)

                            'START SEARCH
                            Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                        End If

                End Select
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Redisaply filter to UltraGrid
    Public Sub RedisplayFilter()
        ' Only the search text goes into the DataView RowFilter. The active/inactive choice is not
        ' part of it: that choice is applied by reloading with a different Query_IS_ACTIVE. Empty
        ' search text gives an empty filter, which shows every row. The grid caption is recounted
        ' afterwards, so it shows the number of rows left visible.
        Try
            'Set local objects
            Dim full_filter As String = ""
            If Var_CurrentList_Obj.Filter_Search_Text <> "" Then
                'Escape quotes and LIKE wildcards of the search text
                Dim search_value As New System.Text.StringBuilder
                ' Characters that are special in RowFilter syntax are escaped. A quote is doubled,
                ' and [, ], * and % are each wrapped in brackets. For example, the input 50%'
                ' becomes 50[%]''.
                For Each ch As Char In Var_CurrentList_Obj.Filter_Search_Text
                    Select Case ch
                        Case "'"c
                            search_value.Append("''")
                        Case "["c, "]"c, "*"c, "%"c
                            search_value.Append("[" & ch & "]")
                        Case Else
                            search_value.Append(ch)
                    End Select
                Next
                ' The % on both sides make this a match anywhere in si_ime, not only at the start
                ' of the name.
                full_filter = full_filter & "si_ime LIKE'%" & search_value.ToString & "%'"
            End If

            'SET SMALL PANEL FOR FILTER
            Me.lbl_filter.Text = str_PT_FILTER & " " & Var_CurrentList_Obj.Filter_Main_Description

            'Set filter to UltraGrid
            Me.Var_CurrentList_Obj.Lista_DView.RowFilter = full_filter

            'SET CAPITON OF GRID
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_SIROVINE & " " & Me.UltraGrid_Main.Rows.Count

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Start advanced search activities in MAIN GRID
    Public Sub Grid_START_SEARCH_ADVANCED_MAIN(search_text As String)
        ' The text is stored on the list object because RedisplayFilter reads it from there.
        ' SetData and the print and export calls receive the same object. Row colours are
        ' recomputed after the filter, over the rows the grid then holds.
        Try
            'Save the current filter
            Me.Var_CurrentList_Obj.Filter_Search_Text = search_text

            'Redispaly filter
            RedisplayFilter()

            'REDISPLAY FORECOLOR
            RedisplayGridForeColor()

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700013" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Grid events"

    'SELECT ACTIVE ROW COLOR
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        ' The selected row's background takes the active row's foreground colour, which
        ' RedisplayGridForeColor sets from si_active. An inactive row therefore highlights in the
        ' error colour and an active row in the normal colour, with black text either way.
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = Me.UltraGrid_Main.ActiveRow.Appearance.ForeColor
            Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'GRID LAYOUT
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' Every column is first reset through the shared helper. Only the columns configured below
        ' are then set up, with the font size taken from configuration.
        Try
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''GLOBAL GRID LAYOUT
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            'Call public sub which resets ultra grid -> FULL RESET
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            'SET GLOBAL PROPERTIES FOR ULTRA GRID
            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_OSNOVNO

            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ''ARTIKL GRID RAD - LAYOUT ROW
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_sifra", str_GridHeader_SIFRA, "", 80, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            ' Each call passes a data-view column, its header string, a format, a width, two
            ' alignments and an increasing last argument. Text columns pass no format.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 240, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, "", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gs_name", str_GridHeader_GRUPA_SIROVINA, "", 140, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)


            ' N2 is the .NET numeric format with two decimal places, used for si_povratna_naknada
            ' and si_kalo.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_povratna_naknada", str_GridHeader_POV_NAK, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_kalo", str_GridHeader_DOZ_OTPIS, "N2", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)


            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_type_string", str_GridHeader_TIP, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_active_string", str_GridHeader_AKTIVAN, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 9)

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Redisplay grid forecolor
    Public Sub RedisplayGridForeColor()
        ' Walks every row the grid currently holds. Rows whose si_active converts to False get the
        ' skin's error colour, and all others get the normal colour. Apply_GridListSort and
        ' Grid_START_SEARCH_ADVANCED_MAIN call this after changing sort or filter.
        Try
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow

            For Each row In Me.UltraGrid_Main.Rows
                If mod_convert_data_DB_To_APP_Get_BOOLEAN(row.Cells("si_active").Value) = False Then
                    row.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_Error_ForeColor
                Else
                    row.Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
                End If

            Next

        Catch ex As Exception
            mod_log_ErrorFileWrite("4340210035" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'UltraGrid -> Scroll buttons 
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        ' The four scroll buttons share this handler. The shared helper receives the button's
        ' Name, so that name is what decides the direction of movement.
        Try
            'Define local objects
            Dim Btn As Infragistics.Win.Misc.UltraButton
            Btn = sender

            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, Btn.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'START NEW LEVEL OPTION FOR MAIN UltraGrid
    Private Sub UltraButton_All_Click(sender As Object, e As System.EventArgs) Handles UltraButton_PregledPodataka.Click, UltraButton_Izmjena.Click, UltraButton_Upis.Click, UltraButton_AutoChange_PDV.Click, UltraButton_Brisi.Click, UltraButton_Tisak.Click, UltraButton_Filter.Click, UltraButton_Redoslijed.Click, UltraButton_Keyboard.Click, UltraButton_Cancel.Click
        ' Dispatch is by the control's Name string, so renaming a button in the designer silently
        ' disconnects it from its action. The handler still fires, but no case matches.
        Try
            'Define local objects
            Dim Btn As Infragistics.Win.Misc.UltraButton
            Btn = sender

            'SELECT CASE based on BUTTON NAME
            Select Case Btn.Name
                Case "UltraButton_Redoslijed"
                    'PROMJENI REDOSLIJED
                    StartOption_LISTA_SIROVINA_REDOSLJED()
                Case "UltraButton_Filter"
                    'FILTER
                    StartOption_SIROVINE_FILTER()
                Case "UltraButton_Upis"
                    'UPIS NOVOG ARTIKLA
                    StartOption_LISTA_SIROVINA_UPIS()
                Case "UltraButton_Izmjena"
                    'IZMJENA
                    StartOption_LISTA_SIROVINA_IZMJENA()
                Case "UltraButton_Brisi"
                    'BRISANJE
                    StartOption_LISTA_SIROVINA_BRISI()
                Case "UltraButton_AutoChange_PDV"
                    'PROMJENI PDV GRUPU AUTOMATSKI
                    StartOption_LISTA_SIROVINA_AUTO_PDV()
                Case "UltraButton_Tisak"
                    'TISAK
                    StartOption_LISTA_SIROVINA_TISAK()

                ' The shared touch keyboard is reset to an empty string before it is shown, and
                ' its result is read only when it closes with OK.
                Case "UltraButton_Keyboard"
                    'OTVORI TASTATURU

                    memFrm_Touch_Keyboard_FULL.SetData("", 20, str_Admin_ListBig_KeyboardMsg)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    ' With advanced search on, the keyboard text replaces the whole search instead
                    ' of being appended, as it is when typing in the grid. With advanced search
                    ' off, only the first character is used, to jump to a name. The empty check is
                    ' needed because Substring(0, 1) throws on an empty string.
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        'PROCITAJ NOVI UNOS
                        If varConfig_ADVANCED_SEARCH Then
                            'ADVANCED SEARCH ON
                            Me.lbl_search.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                            Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)
                        Else
                            'ADVANCED SEARCH OFF
                            '''''''''''''''''''''''''''

                            'AKO SE NAPRAVI V PRETRAGE TADA JE STRING MANJI OD 1, PA MORA PUKNUT USLOV.
                            If memFrm_Touch_Keyboard_FULL.keyboard_string <> "" Then
                                'NAJDI REDOVE KOJI ZADOVOLJAVAJU UVJET
                                mod_ultra_grid_SelectRow_ByFirstLetter(Me.UltraGrid_Main, "si_ime", memFrm_Touch_Keyboard_FULL.keyboard_string.Substring(0, 1))
                            End If
                        End If

                    End If
                Case "UltraButton_PregledPodataka"
                    'NEXT FORM 
                    StartOption_LISTA_SIROVINA_PREGLED_PODATAKA()

                ' Cancel closes the form with DialogResult.Cancel, unlike Escape in KeyDown, which
                ' closes it with OK.
                Case "UltraButton_Cancel"
                    'BTN_CANCEL 
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'PONISTI PRETRAGU
    Public Sub StartOption_PONISTI_PRETRAGU()
        ' Clears the label and re-runs the search with empty text, which empties the RowFilter and
        ' shows all rows. With advanced search off this does nothing.
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                'RESET ALL SEARCH
                Me.lbl_search.Text = ""
                Grid_START_SEARCH_ADVANCED_MAIN(Me.lbl_search.Text)
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700018" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Grid activities"

    'PROMJENA POREDKA SIROVINE
    Public Sub StartOption_LISTA_SIROVINA_REDOSLJED()
        ' The sort dialog is built from CreateSortByList_Sirovine. Only an OK result changes
        ' SortBy_Index, and the new order is applied in memory without going back to the database.
        Try
            'OTVORI FORMU
            'Set Form
            Dim list_SortBy As New frm_Pub_LIST_SELECT_SORTBY
            list_SortBy.SetData(CreateSortByList_Sirovine())

            'Show form
            list_SortBy.ShowDialog()

            ''''''''''''''''''''''''''''''''''''''''
            'PROVJERI DIALOG RESULT
            If list_SortBy.DialogResult = Windows.Forms.DialogResult.OK Then
                'Get new SortBy options
                Me.Var_CurrentList_Obj.SortBy_Index = list_SortBy.sel_SortByRow.Cells("SortIndex").Value

                'REFRESH
                Apply_GridListSort()
            End If

        Catch ex As Exception
            Dim err_msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msgCLS As New frm_Pub_MESSAGEBOX(err_msg, Enum_MessageBox.MSG_ERROR)
            msgCLS.ShowDialog()
            mod_log_ErrorFileWrite("8652700019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Upis novog artikla
    Public Sub StartOption_LISTA_SIROVINA_UPIS()

        ' The active row's index is remembered before the dialog opens. It is the fallback
        ' selection if the new record cannot be found after the reload, and it stays -1 when no
        ' row was active.
        Try
            'Define local object
            Dim ListRowIndex As Integer = -1

            'Get current
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then ListRowIndex = Me.UltraGrid_Main.ActiveRow.Index

            'OTVORI FORMU
            Dim modified_id As Integer = -1

            'Generate next SIFRA
            Dim next_sifra As String = mod_public_Get_NEXT_SIROVINA_SIFRA()

            'Show Form
            Dim itemCLS As New frm_Osnovno_SIROVINE_Item
            ' The form opens in new-item mode with no source object. It is prefilled with the next
            ' code, the type text and the type index "0".
            itemCLS.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)
            itemCLS.txt_sifra.Text = next_sifra
            itemCLS.txt_Type.Text = str_SIROVINA
            itemCLS.lbl_Type_index.Text = "0"

            itemCLS.ShowDialog()

            ''''''''''''''''''''''''''''
            'PROVJERI DIALOG RESULT
            If itemCLS.DialogResult = Windows.Forms.DialogResult.OK Then
                ' On OK, the ID of the record the item form returns is passed to the reload, so
                ' the new row becomes the selected one.
                Dim modified_Obj As cls_osn_SIROVINA_Item = itemCLS.varCurrentSirovina
                modified_id = modified_Obj.ID

                'SET DATA
                Reload_All_Data_From_Database(modified_id, ListRowIndex)
            End If

        Catch ex As Exception
            Dim err_msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msgCLS As New frm_Pub_MESSAGEBOX(err_msg, Enum_MessageBox.MSG_ERROR)
            msgCLS.ShowDialog()
            mod_log_ErrorFileWrite("8652700020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'IZMJENA SIROVINE
    Public Sub StartOption_LISTA_SIROVINA_IZMJENA()

        ' Nothing happens without an active row. The row's ID and index are captured before the
        ' dialog opens so that the reload afterwards can reselect the edited row.
        Try
            'Define local object
            Dim Selected_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim ListRowIndex As Integer
            Dim modified_id As Integer = -1

            'Check if UltraGrid_Main has selected row
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                'Set object
                Selected_Row = Me.UltraGrid_Main.ActiveRow
                ListRowIndex = Me.UltraGrid_Main.ActiveRow.Index

                'SET MODIFIED ID
                modified_id = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("si_id_pk").Value)

                ''''''''''''''''''''''''''''''''''''''''
                'Populate return object
                Dim SELECTED_SIROVINA As New cls_osn_SIROVINA_Item

                ' Each field is copied from a named cell through the DB-to-app converters. The
                ' column names must match those in the list's DataView, or the Cells lookup throws
                ' and the error box is shown.
                SELECTED_SIROVINA.ID = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_id_pk").Value)
                SELECTED_SIROVINA.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("si_sifra").Value)

                SELECTED_SIROVINA.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_type").Value)
                SELECTED_SIROVINA.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("si_type_string").Value)
                SELECTED_SIROVINA.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("si_ime").Value)
                SELECTED_SIROVINA.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("si_jmj").Value)

                SELECTED_SIROVINA.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_grupa_fk").Value)

                SELECTED_SIROVINA.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_kategorija_fk").Value)
                SELECTED_SIROVINA.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_pdv_id_fk").Value)
                SELECTED_SIROVINA.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("gpdv_name").Value)
                SELECTED_SIROVINA.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(Selected_Row.Cells("gpdv_postotak").Value)

                SELECTED_SIROVINA.MinKolicina = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_min_kolicina").Value)
                SELECTED_SIROVINA.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_povratna_naknada").Value)

                SELECTED_SIROVINA.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("sysk_name").Value)
                SELECTED_SIROVINA.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("gs_name").Value)

                SELECTED_SIROVINA.VrijemeKreiranja = mod_convert_data_DB_To_APP_Get_DATE(Selected_Row.Cells("si_time_inserted").Value)
                SELECTED_SIROVINA.Kalo = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_kalo").Value) 'doz otpisa
                SELECTED_SIROVINA.Aktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(Selected_Row.Cells("si_active").Value)

                'OTVORI FORMU
                Dim frmCLS As New frm_Osnovno_SIROVINE_Item
                ' The item form opens in edit mode. After it closes, Refresh and DoEvents repaint
                ' this form before a possibly slow reload runs.
                frmCLS.DisplayData(SELECTED_SIROVINA, Enum_DialogMode.VIEW_EDIT)
                frmCLS.ShowDialog()

                'REFRESH
                Me.Refresh()
                Application.DoEvents()

                ''''''''''''''''''''''''''''
                'PROVJERI DIALOG RESULT
                If frmCLS.DialogResult = Windows.Forms.DialogResult.OK Then
                    'SET DATA
                    Reload_All_Data_From_Database(modified_id, ListRowIndex)
                End If

            End If

        Catch ex As Exception
            Dim err_msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msgCLS As New frm_Pub_MESSAGEBOX(err_msg, Enum_MessageBox.MSG_ERROR)
            msgCLS.ShowDialog()
            mod_log_ErrorFileWrite("8652700021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'PREGLED DETALJNIH PODATAKA SIROVINE
    Public Sub StartOption_LISTA_SIROVINA_PREGLED_PODATAKA()
        ' Fills the same eighteen fields from the active row as
        ' StartOption_LISTA_SIROVINA_IZMJENA, so a new field has to be added in both places. The
        ' form opens read-only, and nothing is reloaded afterwards.
        Try
            'Define local object
            Dim Selected_Row As Infragistics.Win.UltraWinGrid.UltraGridRow

            'Check if UltraGrid_Main has selected row
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                'Set object
                Selected_Row = Me.UltraGrid_Main.ActiveRow

                ''''''''''''''''''''''''''''''''''''''''
                'Populate return object
                Dim SELECTED_SIROVINA As New cls_osn_SIROVINA_Item

                SELECTED_SIROVINA.ID = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_id_pk").Value)

                SELECTED_SIROVINA.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_type").Value)
                SELECTED_SIROVINA.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("si_type_string").Value)

                SELECTED_SIROVINA.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("si_sifra").Value)
                SELECTED_SIROVINA.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("si_ime").Value)
                SELECTED_SIROVINA.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("si_jmj").Value)

                SELECTED_SIROVINA.GrupaSir_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_grupa_fk").Value)

                SELECTED_SIROVINA.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_kategorija_fk").Value)
                SELECTED_SIROVINA.GrupaPDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_pdv_id_fk").Value)
                SELECTED_SIROVINA.GrupaPDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("gpdv_name").Value)
                SELECTED_SIROVINA.GrupaPDV_Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(Selected_Row.Cells("gpdv_postotak").Value)

                SELECTED_SIROVINA.MinKolicina = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_min_kolicina").Value)
                SELECTED_SIROVINA.PovratnaNaknada = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_povratna_naknada").Value)

                SELECTED_SIROVINA.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("sysk_name").Value)
                SELECTED_SIROVINA.GrupaSir_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("gs_name").Value)

                SELECTED_SIROVINA.VrijemeKreiranja = mod_convert_data_DB_To_APP_Get_DATE(Selected_Row.Cells("si_time_inserted").Value)
                SELECTED_SIROVINA.Kalo = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_kalo").Value) 'doz otpisa
                SELECTED_SIROVINA.Aktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(Selected_Row.Cells("si_active").Value)

                'OTVORI FORMU
                Dim frmCLS As New frm_Osnovno_SIROVINE_Item
                frmCLS.DisplayData(SELECTED_SIROVINA, Enum_DialogMode.VIEW_READONLY)
                frmCLS.ShowDialog()


            End If

        Catch ex As Exception
            Dim err_msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msgCLS As New frm_Pub_MESSAGEBOX(err_msg, Enum_MessageBox.MSG_ERROR)
            msgCLS.ShowDialog()
            mod_log_ErrorFileWrite("8652700022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'BRISANJE SIROVINE
    Public Sub StartOption_LISTA_SIROVINA_BRISI()
        ' Deletion passes several gates in order: the blocking check, then either the ask form or
        ' a plain confirmation, and only then the delete and a reload. Leaving the first gate, or
        ' answering anything but OK, ends the method with nothing deleted.
        Try
            'Define local object
            Dim Selected_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim ListRowIndex As Integer = -1

            'Check if UltraGrid_Main has selected row
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                'Set object
                Selected_Row = Me.UltraGrid_Main.ActiveRow
                ' The row index is remembered so that, after the reload, the row that moves into
                ' this position is selected.
                ListRowIndex = Me.UltraGrid_Main.ActiveRow.Index

                ''''''''''''
                'POPULATE RETURN VALUES
                Dim SELECTED_SIROVINA_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Selected_Row.Cells("si_id_pk").Value)
                ' The name is shown in the error, ask and confirmation dialogs.
                Dim SELECTED_SIROVINA_NAME As String = mod_convert_data_DB_To_APP_Get_TEXT(Selected_Row.Cells("si_ime").Value)
                Dim CURRENT_ROW As Integer

                'SAVE SCROLL ROW
                CURRENT_ROW = Me.UltraGrid_Main.ActiveRow.Index

                'IZVRSI PROVJERU BRISANJA
                Dim ds_BOOL As DataSet = var_DatabaseObject.DBase_DeleteInfo_SIROVINE(SELECTED_SIROVINA_ID)

                ''''''''''''''''''''''''''''''''''''''''''
                'AKO ARTIKTAL IMA PODATAKA -> REPORT TABLICA
                If ds_BOOL.Tables.Item(0).Rows.Count <> 0 Or ds_BOOL.Tables.Item(1).Rows.Count <> 0 Or ds_BOOL.Tables.Item(2).Rows.Count <> 0 Then

                    'OTVORI FORMU
                    Dim frm_error As New frm_Osn_DELETE_Error
                    ' Rows in any of tables 0, 1 or 2 of the check result block deletion outright.
                    ' The error form lists them, and the method stops. The check result must hold
                    ' at least four tables; indexing a missing one throws into the Catch, which
                    ' shows the error box.
                    frm_error.DisplayData(SELECTED_SIROVINA_NAME, Enum_Form_Data_DeleteError.SIROVINE, ds_BOOL)
                    frm_error.ShowDialog()
                    'STOP NASTAVI
                    Exit Sub
                End If

                ''''''''''''''''''''''''''''''''''''''''''
                'IMA POCETNE VRIJEDOSTI PREKONTIRATI U AUTOMATSKI DOKUMENT
                If ds_BOOL.Tables.Item(3).Rows.Count <> 0 Then
                    'OTVORI FORMU
                    Dim frm_ASK As New frm_Osn_DELETE_Ask
                    ' Rows in table 3 do not block deletion. Instead they route the user to the
                    ' ask form, which must close with OK for the delete to go ahead.
                    frm_ASK.DisplayData(SELECTED_SIROVINA_NAME, Enum_Form_Data_DeleteAsk.SIROVINE, ds_BOOL)
                    frm_ASK.ShowDialog()

                    If frm_ASK.DialogResult <> DialogResult.OK Then
                        Exit Sub
                    End If

                Else
                    'OTVORI UPIT
                    Dim msg_CLS_ASK As New frm_Pub_MESSAGEBOX(str_frmSIROVINAlist_AskDelete, Enum_MessageBox.MSG_QUESTION)
                    ' With no related rows at all, a plain yes/no question is enough to proceed.
                    msg_CLS_ASK.ShowDialog()
                    If msg_CLS_ASK.DialogResult <> DialogResult.OK Then
                        Exit Sub
                    End If

                End If

                'REFRESH
                Me.Refresh()
                ' The form is repainted before the delete call. The reload then passes -1 as the
                ' ID, so the row is chosen by the old index, not by a record that no longer
                ' exists.
                Application.DoEvents()

                'IZVRSI BRISANJE
                var_DatabaseObject.DBase_Delete_SIROVINE(SELECTED_SIROVINA_ID)

                'SET DATA
                Reload_All_Data_From_Database(-1, ListRowIndex)

            End If

        Catch ex As Exception
            Dim err_msg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msgCLS As New frm_Pub_MESSAGEBOX(err_msg, Enum_MessageBox.MSG_ERROR)
            msgCLS.ShowDialog()
            mod_log_ErrorFileWrite("8652700023" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Grid filter functions"

    'SELECT FILTER OPTION
    Dim FILTER_OPTIONS_SIROVINE_dtable As DataTable
    ''' <summary>
    ''' The filter-option table is created on first use and kept in FILTER_OPTIONS_SIROVINE_dtable
    ''' for the life of the form.
    ''' </summary>
    Public Sub StartOption_SIROVINE_FILTER()
        Try
            If FILTER_OPTIONS_SIROVINE_dtable Is Nothing Then FILTER_OPTIONS_SIROVINE_dtable = CreateFilter_SIROVINE_DTable()
            '''''''''''''''''''''''''''''''''''''''''
            'Set form
            Dim list_filter As New frm_Pub_LIST_SELECT_SMALL
            ' The list form is told which list it is showing before SetData hands it the options.
            list_filter.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_SIROVINA_FILTER
            list_filter.SetData(FILTER_OPTIONS_SIROVINE_dtable)

            'Show form
            list_filter.ShowDialog()

            'REFRESH
            Me.Refresh()
            ' The form is repainted right after the dialog closes, whatever the result, before any
            ' reload.
            Application.DoEvents()

            ''''''''''''''''''''''''''''''''''''''''
            'PROVJERI DIALOG RESULT
            If list_filter.DialogResult = Windows.Forms.DialogResult.OK Then
                'Get new index
                Dim sel_index_ID As String = list_filter.sel_SortByRow.Cells("FilterIndex").Value
                ' The chosen row's FilterIndex and FilterName are read and stored as the main
                ' filter index and description. The description is replaced again by SetData if a
                ' reload follows.
                Dim sel_index_name As String = list_filter.sel_SortByRow.Cells("FilterName").Value
                'Set new index
                Me.Var_CurrentList_Obj.Filter_Main_Index = sel_index_ID
                Me.Var_CurrentList_Obj.Filter_Main_Description = sel_index_name

                ' Index 1 maps to Query_IS_ACTIVE 1 and index 2 to Query_IS_ACTIVE 2. The database
                ' is reloaded only when that value actually changes, so picking the option already
                ' in force does not reload. After a reload the first row is selected.
                Select Case sel_index_ID
                    Case 1
                        If Me.Var_CurrentList_Obj.Query_IS_ACTIVE <> 1 Then
                            Me.Var_CurrentList_Obj.Query_IS_ACTIVE = 1
                            Reload_All_Data_From_Database(-1, -1)
                        End If
                    Case 2
                        If Me.Var_CurrentList_Obj.Query_IS_ACTIVE <> 2 Then
                            Me.Var_CurrentList_Obj.Query_IS_ACTIVE = 2
                            Reload_All_Data_From_Database(-1, -1)
                        End If

                    ' Index 0, and any other value, maps to Query_IS_ACTIVE -1, which is the "all"
                    ' option.
                    Case Else
                        If Me.Var_CurrentList_Obj.Query_IS_ACTIVE <> -1 Then
                            Me.Var_CurrentList_Obj.Query_IS_ACTIVE = -1
                            Reload_All_Data_From_Database(-1, -1)
                        End If

                End Select

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700024" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "PRINT activities"

    'Print activity
    Public Sub StartOption_LISTA_SIROVINA_TISAK()
        ' The print dialog returns an index from 1 to 5 for POS, A4, PDF, Excel or email. Any
        ' other value, for example when the dialog is just closed, does nothing.
        Try
            'Defin objects
            Dim PrintSelect As New frm_Pub_PRINT_SELECT

            'OPEN FORM
            PrintSelect.ShowDialog()

            'REFRESH
            Me.Refresh()
            Application.DoEvents()

            'Select case
            Select Case PrintSelect.v_Selected_Index
                Case 1
                    'POS
                    StartOption_LISTA_SIROVINA_PRINT_POS()
                Case 2
                    'A4
                    StartOption_LISTA_SIROVINA_PRINT_A4()
                Case 3
                    'PDF
                    StartOption_LISTA_SIROVINA_CREATE_PDF()
                Case 4
                    'EXCEL
                    StartOption_LISTA_SIROVINA_CREATE_EXCEL()
                Case 5
                    'EMAIL
                    StartOption_LISTA_SIROVINA_EMAIL_SEND()
            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'MASOVNA PROMJENA PDV-a
    Public Sub StartOption_LISTA_SIROVINA_AUTO_PDV()
        ' Bulk PDV-group change. The selection form supplies the current and the new group, a wait
        ' form carries out the change, and on success the list is reloaded. Leaving the selection
        ' form without OK exits through Exit Try before anything changes.
        Try
            'Set local objects
            Dim new_Type_CLS As New frm_Osnovno_ARTIKLI_AUTO_POREZ(Enum_DialogData.GRUPA_PDV)

            'OPEN FORM
            new_Type_CLS.ShowDialog()

            'REFRESH
            Me.Refresh()
            Application.DoEvents()

            'CHECK DIALOG
            If new_Type_CLS.DialogResult <> DialogResult.OK Then Exit Try


            '''''''''''''''''''''''
            'POZVI WAIT FORM
            Dim new_frm_WAIT As New frm_Pub_WAIT_BW_MAIN
            ' The wait form receives the action to run plus two arguments: the PDV group ID to
            ' replace and the ID to replace it with, both taken from the selection form.
            new_frm_WAIT.enum_IndexDBAction = Enum_DB_Wait.AUTO_IZMJENA_PDV_SIROVINE
            new_frm_WAIT.ArgumentObj_1 = new_Type_CLS.var_porez_ID_current
            new_frm_WAIT.ArgumentObj_2 = new_Type_CLS.var_porez_ID_new

            'OPEN FORM
            new_frm_WAIT.ShowDialog()

            'REFRESH
            Me.Refresh()
            Application.DoEvents()


            'Evaluate dialog result
            If new_frm_WAIT.DialogResult = DialogResult.OK Then

                'GET NEW LISTa
                Dim list_obj As New cls_osn_SIROVINA_List
                ' A new, empty list object is passed, so the filter and search settings from
                ' before the bulk change are not carried over; only the sort order is copied back.
                ' Reload_All_Data_From_Database keeps them all.
                list_obj = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(list_obj)
                ' Only the sort settings are copied, so SetData reapplies the user's order to the
                ' reloaded rows.
                list_obj.SortBy_Index = Me.Var_CurrentList_Obj.SortBy_Index
                list_obj.SortBy_Description = Me.Var_CurrentList_Obj.SortBy_Description

                'SET DATA
                SetData(list_obj)

                'SHOW MSGB
                Dim msg_CLS_OK As New frm_Pub_MESSAGEBOX(str_frmSIROVINAlist_MsgbBox_AutoPDV_OK, Enum_MessageBox.MSG_INFO)
                ' The success message appears only after the grid has been rebound.
                msg_CLS_OK.ShowDialog()

            ElseIf new_frm_WAIT.DialogResult = DialogResult.Abort Then
                ' An Abort result means the wait form failed, and its stored error text is shown.
                ' Any other result ends the method silently.
                Dim msgCLS As New frm_Pub_MESSAGEBOX(new_frm_WAIT.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                msgCLS.ShowDialog()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700032" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'PRINT - POS
    Public Sub StartOption_LISTA_SIROVINA_PRINT_POS()
        ' The POS printer from configuration and -1 go to the print form, which receives the whole
        ' current list object together with the print index for the sirovine list.
        Try
            'Print
            Dim print_form As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            print_form.SetPrintObjectAndIndex(Var_CurrentList_Obj, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_SIROVINA)
            print_form.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'PRINT - A4
    Public Sub StartOption_LISTA_SIROVINA_PRINT_A4()
        ' The A4 print gets the same list object and print index as the POS path.
        Try
            'Print
            Dim print_form As New frm_Pub_PRINT_A4
            print_form.StartPrint_A4_SetData(Var_CurrentList_Obj, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_SIROVINA)
            print_form.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652700027" & vbNewLine & ex.ToString)
        End Try
    End Sub


    'CREATE PDF
    Public Sub StartOption_LISTA_SIROVINA_CREATE_PDF()
        ' The file name is the two fiscal configuration values, trimmed and joined by "_", then a
        ' space and the report title. For example, "P1 " and " 2" give "P1_2 " followed by the
        ' title.
        Try
            'Set pdf file name
            Dim full_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_LISTA_SIROVINA

            'Create PDF
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_SIROVINA, full_file_name, Me.Var_CurrentList_Obj)

        Catch ex As Exception
            ' These export handlers show ex.Message directly, instead of passing it through the
            ' database error helper as the data methods do.
            Dim msgCLS As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgCLS.ShowDialog()

            mod_log_ErrorFileWrite("8652700028" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'CREATE EXCEL
    Public Sub StartOption_LISTA_SIROVINA_CREATE_EXCEL()
        ' Excel export uses the same file name as PDF, but also receives the grid, along with the
        ' list object.
        Try
            'Set excel file name
            Dim full_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_LISTA_SIROVINA

            'Create EXCEL
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_SIROVINA, full_file_name, Me.Var_CurrentList_Obj, Me.UltraGrid_Main)

        Catch ex As Exception
            Dim msgCLS As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgCLS.ShowDialog()

            mod_log_ErrorFileWrite("8652700029" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Send email
    Public Sub StartOption_LISTA_SIROVINA_EMAIL_SEND()
        ' Email uses the same file name pattern and list object as the PDF export.
        Try
            'Set file name
            Dim full_file_name As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_LISTA_SIROVINA

            'Send email
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_SIROVINA, full_file_name, Me.Var_CurrentList_Obj)

        Catch ex As Exception
            Dim msgCLS As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            msgCLS.ShowDialog()

            mod_log_ErrorFileWrite("8652700030" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Class
