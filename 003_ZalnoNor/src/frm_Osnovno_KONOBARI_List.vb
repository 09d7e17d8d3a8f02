' Form that lists waiters in an Infragistics grid bound to a DataView held by the list object
' passed to SetData, and lets the user sort, filter, search, add, edit, view, delete, print and
' export them. SetData must run first: it binds the grid and applies the default name sort and the
' active-only filter, and most other methods read the shared Var_CurrentList_Obj. Function keys
' and on-screen buttons route to the same StartOption methods, while keystrokes in the grid drive
' a name search. The row filter is rebuilt only by RedisplayFilter, from two parts kept on the
' list object: the chosen status condition and the typed search text. Results from the item dialog
' are written straight into the bound DataView, and deletion first asks the database for dependent
' records.
Option Strict Off
Option Explicit On
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Public Class frm_Osnovno_KONOBARI_List

    ''' <summary>
    ''' List object shared by every operation: its Lista_DView feeds the grid and carries the sort
    ''' and row filter, and its SortBy_ and Filter_ properties remember the current choices. It
    ''' stays Nothing until SetData assigns it, so any method that uses it before then throws, and
    ''' the exception lands in that method's catch block.
    ''' </summary>
    Public Var_CurrentList_Obj As cls_osn_KONOBAR_List
    ''' <summary>
    ''' Filter choices table, built on the first filter request and reused after that, so its
    ''' captions are fixed at that first use.
    ''' </summary>
    Private FILTER_OPTIONS_KONOBARI_dtable As DataTable

    '==================================================================================================================================
    '==================================================================================================================================
    Sub New()
        ' Only styling, captions and layout are set here; no data is bound, because binding and
        ' the default sort and filter happen in SetData.
        MyBase.New()
        Try
            'Required by the Windows Form Designer
            InitializeComponent()


            'Add any initialization after the InitializeComponent() call.
            lbl_filter.Text = ""
            lbl_search.Text = ""

            ' Display_GUI picks the PC or touch layout and applies the skin before
            ' SetAllStaticStrings assigns the captions.
            Display_GUI()
            SetAllStaticStrings()


            ' Without advanced search, keys typed in the grid only jump to a row by first letter,
            ' so the search caption and search text labels are hidden.
            If varConfig_ADVANCED_SEARCH = False Then
                lbl_stat_2.Visible = False
                lbl_search.Visible = False
            End If


            'SNAP FORM
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                ' The toolbar setting decides the border: a fixed single border when it is on, no
                ' border at all when it is off.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Form-level shortcuts; each key calls the same StartOption method as the matching touch
    ''' button, so both layouts behave the same. Escape closes the form with DialogResult.OK, while
    ''' the Cancel button closes it with Cancel.
    ''' </summary>
    Private Sub frm_Osnovno_KONOBARI_List_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2 'REDOSLIJED
                    StartOption_KONOBARI_REDOSLJED()

                Case Keys.F5 'UPIS
                    StartOption_KONOBARI_UPIS()

                Case Keys.F6 'IZMJENA
                    StartOption_KONOBARI_IZMJENA()

                Case Keys.F7 'TISAK
                    StartOption_KONOBARI_TISAK()

                Case Keys.F8 'BRISI
                    StartOption_KONOBARI_BRISI()

                Case Keys.F12 'FILTER
                    StartOption_KONOBARI_FILTER()

                ' Enter opens the active row read-only, not in edit mode.
                Case Keys.Enter 'DETALJNI PRIKAZ
                    StartOptionKONOBARI_PREGLED_PODATAKA()

                Case Keys.F10 'MINI KALKULATOR
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    ' F11 clears only the typed search text; the active, inactive or all status
                    ' filter stays in force.
                    StartOption_PONISTI_PRETRAGU()

                Case Keys.Escape 'IZLAZ IZ FORME
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.F3

                Case Keys.F4

                Case Keys.F9

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the grid and applies the defaults: sort index 1 (by kn_name) and filter index 1
    ''' (active waiters, kn_active = 1). Filter_Search_Text is not reset here, so any value already
    ''' on the list object joins the filter in RedisplayFilter. Errors are shown in a message box
    ''' and logged.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_osn_KONOBAR_List)
        Try
            Var_CurrentList_Obj = InObj

            ' The grid is bound before the sort and filter are set, so their later changes on the
            ' DataView show up in the grid without rebinding.
            UltraGrid_Main.DataSource = Var_CurrentList_Obj.Lista_DView

            '-----------------------------
            'SORTIRANJE LISTE
            '-----------------------------
            Var_CurrentList_Obj.SortBy_Index = 1
            Apply_GridListSort()

            '-----------------------------
            'FILTER LISTE
            '-----------------------------
            Var_CurrentList_Obj.Filter_Main_Index = 1
            ' Description and text must stay consistent with row 1 of CreateFilter_KONOBARI_DTable
            ' and with Case 1 in StartOption_KONOBARI_FILTER, which produce the same pair when the
            ' user picks it.
            Var_CurrentList_Obj.Filter_Main_Description = str_Admin_ListBig_FilterOption_AKTIVNI_KONOBARI
            Var_CurrentList_Obj.Filter_Main_Text = "kn_active = 1"

            RedisplayFilter()

            '-----------------------------
            UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_KONOBARI & " " & CStr(UltraGrid_Main.Rows.Count)

        Catch ex As Exception
            Dim sMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(sMsg, Enum_MessageBox.MSG_ERROR)
            MyMessageBox_Frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the captions from the global string variables; the window title and the headline label
    ''' share the same string, and the search caption uses str_PT_PRETRAGA.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            lbl_stat_2.Text = str_PT_PRETRAGA

            Me.Text = str_Admin_ListBig_MainString_KONOBARI
            lbl_main.Text = str_Admin_ListBig_MainString_KONOBARI
            lab_F_options_1.Text = str_Admin_ListBig_Foption1_KONOBARI
            lab_F_options_2.Text = str_Admin_ListBig_Foption2_KONOBARI

            'BUTTONI
            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Upis.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisi.Text = str_Btn_BRISI
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_PregledPodataka.Text = str_Btn_DETALJNI_PRIKAZ
            UltraButton_Filter.Text = str_Btn_FILTER

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '==================================================================================================================================
    '==================================================================================================================================
    Public Sub Apply_GridListSort()
        Try
            ' Maps SortBy_Index to a DataView sort column and a label text: 1 sorts by kn_name, 2
            ' by kn_adresa, 3 by kn_mjesto. Any other index leaves the sort, the stored
            ' description and the label unchanged. The description is kept on the list object next
            ' to the index.
            Select Case Var_CurrentList_Obj.SortBy_Index
                Case 1 'naziv()
                    Var_CurrentList_Obj.Lista_DView.Sort = "kn_name"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV

                Case 2 'adresa()
                    Var_CurrentList_Obj.Lista_DView.Sort = "kn_adresa"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_ADRESA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_ADRESA

                Case 3 'mjesto
                    Var_CurrentList_Obj.Lista_DView.Sort = "kn_mjesto"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_MJESTO
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_MJESTO
            End Select

        Catch ex As Exception
            Dim sMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(sMsg, Enum_MessageBox.MSG_ERROR)
            MyMessageBox_Frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the choices for the sort dialog. The SortIndex values 1 to 3 must match the cases in
    ''' Apply_GridListSort, because StartOption_KONOBARI_REDOSLJED passes the chosen SortIndex
    ''' straight through. The table is rebuilt on every call.
    ''' </summary>
    Private Function CreateSortByList_Konobari() As DataTable
        Dim DTable As New DataTable

        'Create columns
        DTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        DTable.Columns.Add("SortByName", Type.GetType("System.String"))

        'Add rows
        DTable.Rows.Add(1, str_SortBy_NAZIV)
        DTable.Rows.Add(2, str_SortBy_ADRESA)
        DTable.Rows.Add(3, str_SortBy_MJESTO)

        Return DTable
    End Function
    ''' <summary>
    ''' Filter choices: 0 all, 1 active, 2 inactive. StartOption_KONOBARI_FILTER turns 1 into
    ''' kn_active = 1, 2 into kn_active = 0, and anything else, including 0, into no status
    ''' condition.
    ''' </summary>
    Private Function CreateFilter_KONOBARI_DTable() As DataTable
        Dim DTable As New DataTable

        'Create columns
        DTable.Columns.Add("FilterIndex", Type.GetType("System.Int32"))
        DTable.Columns.Add("FilterName", Type.GetType("System.String"))

        'Add rows
        DTable.Rows.Add(0, str_Admin_ListBig_FilterOption_SVI_KONOBARI)
        DTable.Rows.Add(1, str_Admin_ListBig_FilterOption_AKTIVNI_KONOBARI)

        DTable.Rows.Add(2, str_Admin_ListBig_FilterOption_NEAKTIVNI_KONOBARI)

        Return DTable
    End Function
    '==================================================================================================================================
    '==================================================================================================================================
    Public Function KonobarExistsWithCardCode(ByVal KonobarID As Integer, ByVal InCodeText As String) As Boolean
        Try
            Dim myExists As Boolean = False

            Dim ii As Integer
            Dim myTable As DataTable = Var_CurrentList_Obj.Lista_DView.Table
            Dim iRowsCount As Integer = myTable.Rows.Count
            Dim iCurrentROW_ID_VALUE As Integer = 0
            ' All rows of the underlying table are scanned, including waiters hidden by the
            ' active/inactive filter or by the name search. Deleted rows are skipped.
            For ii = 0 To iRowsCount - 1
                If myTable.Rows(ii).RowState = DataRowState.Deleted Then Continue For
                iCurrentROW_ID_VALUE = mod_convert_data_DB_To_APP_Get_INTEGER(myTable.Rows(ii)("kn_id_pk"))

                If KonobarID <> iCurrentROW_ID_VALUE Then
                    If InCodeText = mod_convert_data_DB_To_APP_Get_TEXT(myTable.Rows(ii)("kn_barcode")) Then
                        myExists = True
                        Exit For
                    End If
                End If
            Next ii

            Return myExists
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680005" & vbNewLine & ex.ToString)
            Return False
        End Try
    End Function
    '==================================================================================================================================
    '==================================================================================================================================

    Private Sub Display_GUI()
        ' Applies skin colours to the form, labels, grid and buttons, then picks a layout by
        ' program type. The PC type fills the form with the grid, hides both button panels and
        ' shows the two function-key legend labels. Any other type shows the touch buttons and
        ' hides the legend. Both branches set each button's visibility explicitly.
        Try
            'BOJE FORME I HEADERA
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_SORTBY(lbl_sortBy)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_search)


            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Filter)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Upis)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledPodataka)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            '==============================================================================================================================
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' Docking the panel and the grid to Fill lets the grid take the space left by the
                ' hidden button panels.
                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraButton_Redoslijed.Visible = False
                UltraButton_Filter.Visible = False
                UltraButton_Upis.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_Brisi.Visible = False
                UltraButton_Tisak.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_PregledPodataka.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True


            Else

                UltraButton_Redoslijed.Visible = True
                UltraButton_Filter.Visible = True
                UltraButton_Upis.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_Brisi.Visible = True
                UltraButton_Tisak.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_PregledPodataka.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '==================================================================================================================================
    'RESIZE KORISNICKE KONTROLE
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Stacks the five vertical buttons over the panel's height with var_RazmakIzmedjuBotuna
        ' between them; newWidth actually holds the panel Height. With Option Strict Off the /
        ' division yields a Double that is rounded into the Integer. Example with height 303 and
        ' spacing 5: totalNeeded = 20, (303 - 20) / 5 = 56.6 rounds to 57, so the tops are 0, 62,
        ' 124, 186 and 248.
        Try
            Dim intNumOfButtons As Integer = 5
            Dim newWidth As Integer = Panel_Buttons_UpDown.Height
            Dim totalNeeded As Integer = (intNumOfButtons - 1) * var_RazmakIzmedjuBotuna 'Razmak izmedju botuna
            Dim buttonSize As Integer = (newWidth - totalNeeded) / intNumOfButtons

            UltraButton_page_up.Height = buttonSize
            UltraButton_up.Height = buttonSize
            UltraButton_down.Height = buttonSize
            UltraButton_page_down.Height = buttonSize
            UltraButton_Keyboard.Height = buttonSize

            UltraButton_page_up.Location = New System.Drawing.Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New System.Drawing.Point(UltraButton_up.Location.X, buttonSize + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New System.Drawing.Point(UltraButton_down.Location.X, 2 * buttonSize + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New System.Drawing.Point(UltraButton_page_down.Location.X, 3 * buttonSize + 3 * var_RazmakIzmedjuBotuna)
            UltraButton_Keyboard.Location = New System.Drawing.Point(UltraButton_Keyboard.Location.X, 4 * buttonSize + 4 * var_RazmakIzmedjuBotuna)

            ' The keyboard button takes whatever height is left, so the stack ends exactly at the
            ' panel bottom whatever the rounding did: in the 303 example it gets 303 - 248 = 55
            ' instead of 57.
            UltraButton_Keyboard.Height = newWidth - UltraButton_Keyboard.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        ' Lays the eight bottom buttons out in one row across the width, in the same way as the
        ' vertical panel; the designer's Y positions are kept. Example with width 800 and spacing
        ' 5: totalNeeded = 35, 765 / 8 = 95.625 rounds to 96, so the left edges are 0, 101, 202,
        ' 303, 404, 505, 606 and 707.
        Try
            Dim intNumOfButtons As Integer = 8
            Dim newWidth As Integer = Panel_Bottom_Buttons.Width
            Dim newHeight As Integer = Panel_Bottom_Buttons.Height
            Dim totalNeeded As Integer = (intNumOfButtons - 1) * var_RazmakIzmedjuBotuna 'Razmak izmedju botuna
            Dim buttonSize As Integer = (newWidth - totalNeeded) / intNumOfButtons


            UltraButton_Redoslijed.Width = buttonSize
            UltraButton_Filter.Width = buttonSize
            UltraButton_Upis.Width = buttonSize
            UltraButton_Izmjena.Width = buttonSize
            UltraButton_Brisi.Width = buttonSize
            ' On screen, the detail-view button sits in the sixth slot and the print button in the
            ' seventh, following the Location assignments below.
            UltraButton_PregledPodataka.Width = buttonSize
            UltraButton_Tisak.Width = buttonSize
            UltraButton_Cancel.Width = buttonSize

            UltraButton_Redoslijed.Location = New System.Drawing.Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Filter.Location = New System.Drawing.Point(buttonSize + var_RazmakIzmedjuBotuna, UltraButton_Filter.Location.Y)
            UltraButton_Upis.Location = New System.Drawing.Point(2 * buttonSize + 2 * var_RazmakIzmedjuBotuna, UltraButton_Upis.Location.Y)
            UltraButton_Izmjena.Location = New System.Drawing.Point(3 * buttonSize + 3 * var_RazmakIzmedjuBotuna, UltraButton_Izmjena.Location.Y)
            UltraButton_Brisi.Location = New System.Drawing.Point(4 * buttonSize + 4 * var_RazmakIzmedjuBotuna, UltraButton_Brisi.Location.Y)

            UltraButton_PregledPodataka.Location = New System.Drawing.Point(5 * buttonSize + 5 * var_RazmakIzmedjuBotuna, UltraButton_PregledPodataka.Location.Y)
            UltraButton_Tisak.Location = New System.Drawing.Point(6 * buttonSize + 6 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New System.Drawing.Point(7 * buttonSize + 7 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' Cancel is stretched or shrunk to reach the right edge: 800 - 707 = 93 in the
            ' example, so the row ends exactly at the panel's width.
            UltraButton_Cancel.Width = newWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub Panel_Search_Resize(sender As Object, e As EventArgs) Handles panel_pretraga.Resize
        ' Splits the search panel into two halves with margins: the caption label on the left, the
        ' typed search text on the right. Example with width 400: both labels are 190 wide, placed
        ' at x = 5 and x = 205.
        Try
            Dim newWidth As Integer = panel_pretraga.Width

            lbl_stat_2.Width = newWidth / 2 - 10
            lbl_search.Width = newWidth / 2 - 10
            lbl_stat_2.Location = New System.Drawing.Point(5, 0)
            lbl_search.Location = New System.Drawing.Point(newWidth / 2 + 5, 0)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '==================================================================================================================================
    '==================================================================================================================================
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        ' With advanced search, every printable character typed in the grid is appended to
        ' lbl_search and the filter is rebuilt, so the list narrows to names containing the text.
        ' Control characters, Backspace among them, are ignored here and handled in KeyUp. Without
        ' advanced search the character goes to a helper that selects a row by the first letter of
        ' kn_name, and nothing is filtered.
        Try
            If varConfig_ADVANCED_SEARCH Then
                If Char.IsControl(e.KeyChar) = False Then
                    lbl_search.Text = lbl_search.Text & e.KeyChar.ToString
                    Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                End If
            Else
                mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "kn_name", e.KeyChar)
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Backspace drops the last search character and rebuilds the filter. On empty text nothing
    ''' happens, which also keeps Substring from getting a length of -1.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyUp(sender As Object, e As KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            If varConfig_ADVANCED_SEARCH Then
                Select Case e.KeyValue
                    Case Keys.Back 'Backspace
                        If lbl_search.Text = "" Then

                        Else
                            lbl_search.Text = lbl_search.Text.Substring(0, lbl_search.Text.Length - 1)
                            Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                        End If
                End Select

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '==================================================================================================================================
    '==================================================================================================================================
    Public Sub RedisplayFilter()
        ' Rebuilds RowFilter from scratch out of the status condition and the search text, with
        ' AND only when both are present. Example: kn_active = 1 and search Ana give kn_active = 1
        ' AND kn_name LIKE'%Ana%'; with both empty the filter is empty and every row shows. The
        ' caption label always shows the stored status description, even when a search is also
        ' active.
        Try
            Dim myRowFilter As String = ""

            If Var_CurrentList_Obj.Filter_Main_Text = "" Then
            Else
                myRowFilter = Var_CurrentList_Obj.Filter_Main_Text
                If Var_CurrentList_Obj.Filter_Search_Text = "" Then
                Else
                    myRowFilter = myRowFilter & " AND "
                End If
            End If

            If Var_CurrentList_Obj.Filter_Search_Text = "" Then
            Else
                ' % on both sides matches the text anywhere in kn_name. Single quotes are doubled
                ' so that a name with an apostrophe still forms a valid literal in the filter
                ' expression.
                myRowFilter = myRowFilter & "kn_name LIKE'%" & Var_CurrentList_Obj.Filter_Search_Text.Replace("'", "''") & "%'"
            End If

            lbl_filter.Text = str_PT_FILTER & " " & Var_CurrentList_Obj.Filter_Main_Description
            Var_CurrentList_Obj.Lista_DView.RowFilter = myRowFilter

            ' The count is read after RowFilter changes, so the caption shows the visible rows,
            ' not all rows in the table.
            UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_KONOBARI & " " & CStr(UltraGrid_Main.Rows.Count)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Single entry point for search changes: it stores the text on the list object, and
    ''' RedisplayFilter then combines it with the status condition.
    ''' </summary>
    Public Sub Grid_START_SEARCH_ADVANCED_MAIN(ByVal search_text As String)
        Try
            Var_CurrentList_Obj.Filter_Search_Text = search_text
            RedisplayFilter()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680013" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '==================================================================================================================================
    '==================================================================================================================================
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        ' Marks the newly active row as selected so that the highlight follows keyboard and
        ' navigation-button moves.
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' The first helper call resets every column, then only the listed columns get a header,
        ' width, alignment and position 0 to 6; font size comes from configuration. Columns such
        ' as kn_sifra, kn_oib, kn_barcode and the work dates are not shown, yet they stay in each
        ' row, where the edit and view methods read them.
        Try
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = CSng(varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_OSNOVNO)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_name", str_GridHeader_IME_KONOBARA, "", 210, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_oznaka", str_GridHeader_OZNAKA, "", 74, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_adresa", str_GridHeader_ADRESA, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_mjesto", str_GridHeader_MJESTO, "", 130, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)


            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_mob", str_GridHeader_MOBITEL, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_status", str_GridHeader_STATUS, "", 64, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_active_string", str_GridHeader_AKTIVAN, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        ' All four arrow buttons share this handler, and only the button's Name tells the helper
        ' which move to make, so these designer names must stay as they are.
        Try
            Dim BtnSender As UltraButton = CType(sender, UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, BtnSender.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles _
        UltraButton_Redoslijed.Click, UltraButton_Filter.Click,
        UltraButton_Upis.Click, UltraButton_Izmjena.Click, UltraButton_Brisi.Click, UltraButton_Tisak.Click,
        UltraButton_Keyboard.Click, UltraButton_PregledPodataka.Click, UltraButton_Cancel.Click
        Try
            Dim BtnSender As UltraButton = CType(sender, UltraButton)

            ' Dispatch is by the control Name string, so each Case must match the designer name
            ' exactly; a button whose name matches no Case does nothing.
            Select Case BtnSender.Name


                Case "UltraButton_Redoslijed" 'redosljed()
                    StartOption_KONOBARI_REDOSLJED()


                Case "UltraButton_Filter" 'FILTER
                    StartOption_KONOBARI_FILTER()

                Case "UltraButton_Upis" 'dodaj
                    StartOption_KONOBARI_UPIS()

                Case "UltraButton_Izmjena" 'izmjeni 
                    StartOption_KONOBARI_IZMJENA()

                Case "UltraButton_Brisi" 'brisi()
                    StartOption_KONOBARI_BRISI()

                Case "UltraButton_Tisak" 'Ispis
                    StartOption_KONOBARI_TISAK()

                Case "UltraButton_Keyboard" 'src_btn
                    ' Opens the shared on-screen keyboard with empty text. In advanced search its
                    ' result replaces the whole search text instead of appending to it. Otherwise
                    ' only its first character is used for the first-letter jump, and empty input
                    ' is skipped so that Substring(0, 1) cannot fail.
                    memFrm_Touch_Keyboard_FULL.SetData("", 20, str_Admin_ListBig_KeyboardMsg)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        If varConfig_ADVANCED_SEARCH Then
                            lbl_search.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                            Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                        Else
                            If memFrm_Touch_Keyboard_FULL.keyboard_string = "" Then

                            Else
                                Call mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "kn_name", memFrm_Touch_Keyboard_FULL.keyboard_string.Substring(0, 1))
                            End If
                        End If
                    End If

                Case "UltraButton_PregledPodataka" 'izmjeni 
                    StartOptionKONOBARI_PREGLED_PODATAKA()

                Case "UltraButton_Cancel"
                    ' The Cancel button closes with DialogResult.Cancel, while Escape in KeyDown
                    ' returns OK.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_PONISTI_PRETRAGU()
        Try
            ' Acts only in advanced-search mode; the status condition is kept because
            ' RedisplayFilter still adds Filter_Main_Text.
            If varConfig_ADVANCED_SEARCH Then
                lbl_search.Text = ""
                Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
            Else

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_KONOBARI_REDOSLJED()
        Try
            ' Shows the choices from CreateSortByList_Konobari; on OK the chosen SortIndex is
            ' stored and applied. Sort and RowFilter are separate DataView properties, so the
            ' current filter and search remain.
            Dim Prik_Grid_Lookup As New frm_Pub_LIST_SELECT_SORTBY()
            Prik_Grid_Lookup.SetData(CreateSortByList_Konobari)
            Prik_Grid_Lookup.ShowDialog()

            If Prik_Grid_Lookup.DialogResult = Windows.Forms.DialogResult.OK Then
                Var_CurrentList_Obj.SortBy_Index = CInt(Prik_Grid_Lookup.sel_SortByRow.Cells("SortIndex").Value)

                Apply_GridListSort()
            End If

        Catch ex As Exception
            Dim sMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(sMsg, Enum_MessageBox.MSG_ERROR)
            MyMessageBox_Frm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_KONOBARI_UPIS()
        Try
            ' Opens the item dialog in new-record mode with this form as its parent. On OK, the
            ' returned waiter is copied into a new DataView row, field by field through the
            ' application-to-database converters. This method changes only the in-memory list and
            ' makes no database call of its own. The new ID comes from the dialog's object.
            Dim Prik_BU As New frm_Osnovno_KONOBARI_Item
            Prik_BU.SetData(Nothing, Enum_DialogMode.VIEW_NEW)
            Prik_BU.frmParent = Me
            Prik_BU.ShowDialog()
            ' Refresh and DoEvents repaint this form after the modal dialog closes, before the row
            ' work starts.
            Me.Refresh()
            Application.DoEvents()

            If Prik_BU.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim NewKonobar As cls_osn_KONOBAR_Item = Prik_BU.varCurrentKonobar

                Dim myNewRowCurMonth As DataRowView = Var_CurrentList_Obj.Lista_DView.AddNew
                myNewRowCurMonth("kn_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(NewKonobar.ID)
                myNewRowCurMonth("kn_name") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.Naziv)
                myNewRowCurMonth("kn_oib") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.OIB)
                myNewRowCurMonth("kn_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.Lozinka)
                myNewRowCurMonth("kn_barcode") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.BarCode)
                myNewRowCurMonth("kn_adresa") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.Adresa)
                myNewRowCurMonth("kn_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.Mjesto)
                myNewRowCurMonth("kn_tel") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.Tel1)
                myNewRowCurMonth("kn_mob") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.Tel2)

                myNewRowCurMonth("kn_work_start") = mod_convert_data_APP_To_DB_Get_DATE(NewKonobar.Datum_PocetakRada)
                myNewRowCurMonth("kn_work_end") = mod_convert_data_APP_To_DB_Get_DATE(NewKonobar.Datum_ZavrsetakRada)

                ' kn_active gets the Boolean as it is, without a converter. The kn_active_string
                ' column below holds the localized text shown under the Aktivan header.
                myNewRowCurMonth("kn_active") = NewKonobar.Aktivan
                myNewRowCurMonth("kn_note") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.Zabiljeska)
                myNewRowCurMonth("kn_oznaka") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.Oznaka)
                myNewRowCurMonth("kn_status") = mod_convert_data_APP_To_DB_Get_TEXT(NewKonobar.Status)

                myNewRowCurMonth("kn_active") = NewKonobar.Aktivan
                If NewKonobar.Aktivan = True Then
                    myNewRowCurMonth("kn_active_string") = str_AKTIVNO
                Else
                    myNewRowCurMonth("kn_active_string") = str_NEAKTIVNO
                End If

                ' EndEdit commits the pending row from the view into the table. A row that does
                ' not match the current RowFilter, such as an inactive waiter while only active
                ' ones are listed, is added to the table but does not appear in the grid.
                myNewRowCurMonth.EndEdit()


                'OSVJEZAVA PROMJENE U GRIDU
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, "kn_id_pk", CStr(Prik_BU.varCurrentKonobar.ID))

                ' The caption count is refreshed after the add; it still counts only the visible
                ' rows.
                UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_KONOBARI & " " & CStr(UltraGrid_Main.Rows.Count)

            Else
                'NISTA
            End If

        Catch ex As Exception
            Dim sMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(sMsg, Enum_MessageBox.MSG_ERROR)
            MyMessageBox_Frm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_KONOBARI_IZMJENA()
        Try
            ' Copies the active grid row into a waiter object, opens the item dialog in edit mode,
            ' and on OK writes each field back into the same row's cells. With no active row
            ' nothing happens. As with adding, only the bound data is changed here, and there is
            ' no database call of its own.
            Dim SelectedRow As UltraGridRow
            Dim Selected_Index As Integer

            Dim Prik_BU As New frm_Osnovno_KONOBARI_Item
            If UltraGrid_Main.ActiveRow Is Nothing Then

            Else
                SelectedRow = UltraGrid_Main.ActiveRow
                ' The position is kept as a fallback for reselecting the row after the edit.
                Selected_Index = UltraGrid_Main.ActiveRow.Index

                Dim ActiveKonobar As New cls_osn_KONOBAR_Item
                With ActiveKonobar
                    .ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("kn_id_pk").Value)
                    .Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_name").Value)
                    .Lozinka = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_sifra").Value)
                    .OIB = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_oib").Value)
                    .BarCode = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_barcode").Value)

                    .Adresa = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_adresa").Value)
                    .Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_mjesto").Value)
                    .Tel1 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_tel").Value)
                    .Tel2 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_mob").Value)

                    .Datum_PocetakRada = mod_convert_data_DB_To_APP_Get_DATE(SelectedRow.Cells("kn_work_start").Value)
                    .Datum_ZavrsetakRada = mod_convert_data_DB_To_APP_Get_DATE(SelectedRow.Cells("kn_work_end").Value)

                    .Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_note").Value)
                    .Aktivan = CBool(SelectedRow.Cells("kn_active").Value)

                    .Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_oznaka").Value)
                    .Status = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_status").Value)

                End With


                Prik_BU.SetData(ActiveKonobar, Enum_DialogMode.VIEW_EDIT)
                Prik_BU.frmParent = Me
                Prik_BU.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                If Prik_BU.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim UpdatedKonobar As cls_osn_KONOBAR_Item = Prik_BU.varCurrentKonobar

                    ' The new values go through the grid cells; UpdateData below then commits them
                    ' to the DataView row.
                    SelectedRow.Cells("kn_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(UpdatedKonobar.ID)
                    SelectedRow.Cells("kn_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.Naziv)
                    SelectedRow.Cells("kn_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.Lozinka)
                    SelectedRow.Cells("kn_oib").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.OIB)
                    SelectedRow.Cells("kn_barcode").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.BarCode)

                    SelectedRow.Cells("kn_adresa").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.Adresa)
                    SelectedRow.Cells("kn_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.Mjesto)
                    SelectedRow.Cells("kn_tel").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.Tel1)
                    SelectedRow.Cells("kn_mob").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.Tel2)

                    SelectedRow.Cells("kn_work_start").Value = mod_convert_data_APP_To_DB_Get_DATE(UpdatedKonobar.Datum_PocetakRada)
                    SelectedRow.Cells("kn_work_end").Value = mod_convert_data_APP_To_DB_Get_DATE(UpdatedKonobar.Datum_ZavrsetakRada)

                    SelectedRow.Cells("kn_note").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.Zabiljeska)
                    SelectedRow.Cells("kn_active").Value = UpdatedKonobar.Aktivan

                    SelectedRow.Cells("kn_oznaka").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.Oznaka)
                    SelectedRow.Cells("kn_status").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatedKonobar.Status)

                    SelectedRow.Cells("kn_active").Value = UpdatedKonobar.Aktivan
                    If UpdatedKonobar.Aktivan = True Then
                        SelectedRow.Cells("kn_active_string").Value = str_AKTIVNO
                    Else
                        SelectedRow.Cells("kn_active_string").Value = str_NEAKTIVNO
                    End If

                    '---------------------------------------------------------------------------------------
                    'OSVJEZAVA PROMJENE U GRIDU
                    UltraGrid_Main.UpdateData()
                    ' The row is reselected by ID because a changed name, address or place can
                    ' move it under the current sort.
                    Call mod_ultra_grid_SelectRow(UltraGrid_Main, "kn_id_pk", CStr(Prik_BU.varCurrentKonobar.ID))

                    ' Scrolls the edited row back into view after it may have moved.
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(SelectedRow)

                    ' When the lookup by ID leaves no active row, for instance because the edit
                    ' made the row fail the active or inactive filter, selection falls back to the
                    ' position it had before editing.
                    If IsNothing(UltraGrid_Main.ActiveRow) Then
                        Call mod_ultra_grid_SelectRow(UltraGrid_Main, Selected_Index)
                    End If

                End If
            End If

        Catch ex As Exception
            Dim sMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(sMsg, Enum_MessageBox.MSG_ERROR)
            MyMessageBox_Frm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOptionKONOBARI_PREGLED_PODATAKA()
        ' Builds the same waiter object as editing and opens the item dialog read-only. The
        ' dialog's result is not checked, no frmParent is set, and the grid row is never written.
        ' kn_active ends up as the value from the boolean converter, assigned last.
        Try
            Dim SelectedRow As UltraGridRow
            Dim Prik_BU As New frm_Osnovno_KONOBARI_Item

            If UltraGrid_Main.ActiveRow Is Nothing Then

            Else
                SelectedRow = UltraGrid_Main.ActiveRow

                '-----------------------------------------------------------------------------------
                Dim ActiveKonobar As New cls_osn_KONOBAR_Item
                With ActiveKonobar
                    .ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("kn_id_pk").Value)
                    .Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_name").Value)
                    .OIB = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_oib").Value)
                    .Lozinka = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_sifra").Value)
                    .BarCode = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_barcode").Value)

                    .Adresa = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_adresa").Value)
                    .Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_mjesto").Value)
                    .Tel1 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_tel").Value)
                    .Tel2 = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_mob").Value)

                    .Datum_PocetakRada = mod_convert_data_DB_To_APP_Get_DATE(SelectedRow.Cells("kn_work_start").Value)
                    .Datum_ZavrsetakRada = mod_convert_data_DB_To_APP_Get_DATE(SelectedRow.Cells("kn_work_end").Value)

                    .Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_note").Value)
                    .Aktivan = CBool(SelectedRow.Cells("kn_active").Value)

                    .Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_oznaka").Value)
                    .Status = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_status").Value)

                    .Aktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(SelectedRow.Cells("kn_active").Value)
                End With
                '-----------------------------------------------------------------------------------


                Prik_BU.SetData(ActiveKonobar, Enum_DialogMode.VIEW_READONLY)
                Prik_BU.ShowDialog()
            End If

        Catch ex As Exception
            Dim sMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(sMsg, Enum_MessageBox.MSG_ERROR)
            MyMessageBox_Frm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_KONOBARI_BRISI()
        Try
            ' Deletes the active waiter only if the database reports no dependent records.
            ' DBase_DeleteInfo_KONOBAR returns a DataSet, and rows in either of its first two
            ' tables block the delete; frm_Osn_DELETE_Error then lists them. Otherwise the user
            ' confirms, the record is removed from the database first, and only then from the
            ' grid.
            If UltraGrid_Main.ActiveRow Is Nothing Then

            Else
                Dim SelectedRow As UltraGridRow = UltraGrid_Main.ActiveRow
                Dim Selected_Index As Integer = SelectedRow.Index

                Dim RecName As String


                Dim InfoRecID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("kn_id_pk").Value)
                RecName = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("kn_name").Value)

                Dim Udaljeno_Za_ID As DataSet = var_DatabaseObject.DBase_DeleteInfo_KONOBAR(InfoRecID)

                ' Or, not OrElse, evaluates both counts, so the returned DataSet must contain at
                ' least two tables even when the first one already has rows.
                If Udaljeno_Za_ID.Tables(0).Rows.Count <> 0 Or Udaljeno_Za_ID.Tables(1).Rows.Count <> 0 Then
                    Dim frmObj = New frm_Osn_DELETE_Error
                    frmObj.DisplayData(RecName, Enum_Form_Data_DeleteError.KONOBAR, Udaljeno_Za_ID)
                    frmObj.ShowDialog()

                Else '-- Moze se brisati zapis iz liste
                    Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(str_frmKONOBARlist_AskDelete, Enum_MessageBox.MSG_QUESTION)
                    MyMessageBox_Frm.ShowDialog()

                    If MyMessageBox_Frm.DialogResult <> Windows.Forms.DialogResult.OK Then
                        'nista
                    Else
                        Me.Refresh()
                        Application.DoEvents()

                        ' If this database call throws, the grid row stays in place and the catch
                        ' block shows the error, so the list does not lose a row the database
                        ' still holds.
                        Call var_DatabaseObject.DBase_Delete_KONOBAR(InfoRecID)

                        ' Delete(False) removes the grid row without the grid's own confirmation
                        ' prompt, since the user already confirmed. The old index is then
                        ' reselected so the cursor stays near the removed row.
                        SelectedRow.Delete(False)
                        Call mod_ultra_grid_SelectRow(UltraGrid_Main, Selected_Index)
                        UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_KONOBARI & " " & CStr(UltraGrid_Main.Rows.Count)
                    End If
                End If
            End If

        Catch ex As Exception
            Dim sMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(sMsg, Enum_MessageBox.MSG_ERROR)
            MyMessageBox_Frm.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680023" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_KONOBARI_FILTER()
        Try
            ' Shows the cached status choices. On OK it stores the index and caption, maps the
            ' index to a kn_active condition and rebuilds the filter, keeping any typed search
            ' text. Errors here are only logged, with no message box.
            If FILTER_OPTIONS_KONOBARI_dtable Is Nothing Then
                FILTER_OPTIONS_KONOBARI_dtable = CreateFilter_KONOBARI_DTable()
            End If

            Dim Prik_Grid_Lookup As New frm_Pub_LIST_SELECT_SMALL
            Prik_Grid_Lookup.enum_CurFormSelectListSmall = Enum_SelectListSmall.LISTA_KONOBARA_FILTER
            Prik_Grid_Lookup.SetData(FILTER_OPTIONS_KONOBARI_dtable)
            Prik_Grid_Lookup.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            If Prik_Grid_Lookup.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim sel_Filter_Index As String = CStr(Prik_Grid_Lookup.sel_SortByRow.Cells("FilterIndex").Value)
                Dim sel_Filter_Text As String = CStr(Prik_Grid_Lookup.sel_SortByRow.Cells("FilterName").Value)

                Var_CurrentList_Obj.Filter_Main_Index = CInt(sel_Filter_Index)
                Var_CurrentList_Obj.Filter_Main_Description = sel_Filter_Text

                ' sel_Filter_Index is a String; Option Strict Off lets Select Case compare it with
                ' the numeric Case values through implicit conversion, so "1" matches Case 1 and
                ' "0" falls to Case Else.
                Select Case sel_Filter_Index
                    Case 1
                        Var_CurrentList_Obj.Filter_Main_Text = "kn_active = 1"
                    Case 2
                        Var_CurrentList_Obj.Filter_Main_Text = "kn_active = 0"
                    Case Else
                        Var_CurrentList_Obj.Filter_Main_Text = ""
                End Select

                RedisplayFilter()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '==================================================================================================================================
    '==================================================================================================================================
    Public Sub StartOption_KONOBARI_TISAK()
        ' Asks for an output target and dispatches on v_Selected_Index: 1 POS printer, 2 A4, 3
        ' PDF, 4 Excel, 5 e-mail. Any other value does nothing. Each target gets
        ' Var_CurrentList_Obj together with the same waiter-list print index.
        Try
            Dim PrintForma As New frm_Pub_PRINT_SELECT
            PrintForma.ShowDialog()

            Me.Refresh()
            Application.DoEvents()
            Select Case PrintForma.v_Selected_Index
                Case 1 'PRINT POS
                    StartOption_KONOBARI_PRINT_POS()
                Case 2 'PRINT A4
                    StartOption_KONOBARI_PRINT_A4()
                Case 3 'SAVE AS PDF
                    StartOption_KONOBARI_CREATE_PDF()
                Case 4 'SAVE AS EXCEL
                    StartOption_KONOBARI_CREATE_EXCEL()
                Case 5 'SEND EMAIL
                    StartOption_KONOBARI_EMAIL_SEND()
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680025" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_KONOBARI_PRINT_POS()
        Try
            ' Uses the configured POS printer; the list object goes along with the print index
            ' that selects the waiter list.
            Dim PRINT_BU As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1.0)
            PRINT_BU.SetPrintObjectAndIndex(Var_CurrentList_Obj, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_KONOBARA)
            PRINT_BU.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680026" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_KONOBARI_PRINT_A4()
        Try
            Dim PRINT_BU As New frm_Pub_PRINT_A4
            PRINT_BU.StartPrint_A4_SetData(Var_CurrentList_Obj, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_KONOBARA)
            PRINT_BU.ShowDialog()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680027" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_KONOBARI_CREATE_PDF()
        Try
            ' The file name is the trimmed v_PoslProstor and v_NapUredaj values joined by an
            ' underscore, then a space and the report title. For example, values "A1 " and "3"
            ' give "A1_3" followed by a space and the title. Errors show ex.Message directly
            ' instead of the database message helper.
            Dim myFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_KONOBARI
            Call mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_KONOBARA, myFileName, Var_CurrentList_Obj)

        Catch ex As Exception
            Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MyMessageBox_Frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680028" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_KONOBARI_CREATE_EXCEL()
        Try
            Dim myFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_KONOBARI
            ' Uses the same file name scheme as the PDF export. This is the only export that also
            ' gets the grid.
            Call mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_KONOBARA, myFileName, Var_CurrentList_Obj, UltraGrid_Main)
        Catch ex As Exception
            Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MyMessageBox_Frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680029" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_KONOBARI_EMAIL_SEND()
        Try
            Dim myFileName As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_KONOBARI
            ' Uses the same file name scheme as the PDF and Excel exports and hands the current
            ' list object to the e-mail helper.
            Call mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_KONOBARA, myFileName, Var_CurrentList_Obj)
        Catch ex As Exception
            Dim MyMessageBox_Frm As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            MyMessageBox_Frm.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("8652680030" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '==================================================================================================================================


End Class
