' Shows a grid of person records bound to the DataView held by a cls_osn_OSOBA_List, and lets the
' user sort it, narrow it by name, open add, edit, view and delete dialogs for the active row, and
' clear the card column for every record. SetData must run before any data command, because
' sorting, searching and row edits all go through Var_CurrentList_Obj and its Lista_DView. Most
' function keys and touch buttons route to the same StartOption_ methods, while characters typed
' into the grid drive the search. Display_GUI picks either a PC layout with key hints or a touch
' layout with button panels, and the resize handlers keep those buttons tiled. Row data is copied
' between grid cells and cls_osn_OSOBA_Item field by field, in three methods that must stay in
' step with each other and with the grid columns.
Imports Microsoft.Reporting.WinForms
Imports Infragistics.Win.UltraWinGrid
Imports System.Transactions

Imports LorviLor

Public Class frm_Osnovno_NARUCITELJI_List
    ''' <summary>
    ''' The list whose Lista_DView the grid shows. SetData sets it, and the card-clearing command
    ''' replaces it with a freshly loaded list, so after that it is no longer the object the caller
    ''' passed in. Sort index, sort description and search text are written back into it as the user
    ''' works.
    ''' </summary>
    Public Var_CurrentList_Obj As cls_osn_OSOBA_List

    ' #############################################################################
    ' ########## FORM LOAD / UNLOAD
    ' #############################################################################
    Public Sub New()
        ' The search label is emptied first because keystroke search appends to it and backspace
        ' trims it, so it must start empty. Static texts are set before Display_GUI runs;
        ' configuration then decides whether the search labels show and whether the form has a
        ' fixed border or none.
        Try
            InitializeComponent()

            lbl_search.Text = ""
            SetAllStaticStrings()
            Display_GUI()

            ' With advanced search off, typing in the grid jumps by first letter instead of
            ' filtering, so the search caption and the typed-text label have nothing to show.
            If varConfig_ADVANCED_SEARCH = False Then
                lbl_stat_2.Visible = False
                lbl_search.Visible = False
            End If

            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Function-key shortcuts for the PC layout. Keys that have a matching touch button call the
    ''' same StartOption_ method that button calls in UltraButton_All_Click, so the two kinds of
    ''' input behave alike.
    ''' </summary>
    Private Sub frm_Osnovno_NARUCITELJI_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    StartOption_NARUCITELJI_REDOSLIJED()
                Case Keys.F5
                    StartOption_NARUCITELJI_UPIS()
                Case Keys.F6
                    StartOption_NARUCITELJI_IZMJENA()
                Case Keys.F8
                    StartOption_NARUCITELJI_BRISI()
                ' Enter opens the read-only detail view of the active row, not the edit dialog.
                Case Keys.Enter
                    StartOption_NARUCITELJI_PREGLED_PODATAKA()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    StartOption_PONISTI_PRETRAGU()
                Case Keys.F12
                    StartOption_NARUCITELJI_PONISTI_RF_ID_KARTICE()
                ' Escape closes the modal form with OK, while the touch Cancel button closes it
                ' with Cancel; callers that branch on DialogResult see different values for these
                ' two exits.
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Case Keys.F3
                Case Keys.F4
                Case Keys.F7
                Case Keys.F9
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' #############################################################################
    ' ########## FORM DATA
    ' #############################################################################
    Public Sub SetData(ByVal InObj As cls_osn_OSOBA_List)
        ' Binds the grid to the list's DataView and forces the first sort (index 1, the na_ime
        ' column), whatever index the list arrived with. The caption count is read after binding
        ' and sorting, so it reflects the rows the grid holds. Failures are shown to the user as a
        ' database-style message and also logged, unlike the layout handlers, which only log.
        Try
            Var_CurrentList_Obj = InObj
            UltraGrid_Main.DataSource = Var_CurrentList_Obj.Lista_DView
            ' Setting the index alone changes nothing on screen; Apply_GridListSort is what turns
            ' it into a Sort expression on the view.
            Var_CurrentList_Obj.SortBy_Index = 1
            Apply_GridListSort()
            UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_NARUCITELJI & " " &
                                  CStr(UltraGrid_Main.Rows.Count)
        Catch ex As Exception
            Dim tmpMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(tmpMessage,
                                                       Enum_MessageBox.MSG_ERROR)
            MyMessageBox.ShowDialog()
            mod_log_ErrorFileWrite("8652690002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills every label, title and button caption from the global string variables, so the form
    ''' shows whatever texts those variables were loaded with. The two F-option labels carry the key
    ''' hints that only the PC layout shows.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            lbl_stat_2.Text = str_PT_PRETRAGA
            Me.Text = str_Admin_ListBig_MainString_NARUCITELJI
            lbl_main.Text = str_Admin_ListBig_MainString_NARUCITELJI
            lab_F_options_1.Text = str_Admin_ListBig_Foption1_NARUCITELJI
            lab_F_options_2.Text = str_Admin_ListBig_Foption2_NARUCITELJI

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Upis.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisi.Text = str_Btn_BRISI
            UltraButton_PregledPodataka.Text = str_Btn_DETALJNI_PRIKAZ
            UltraButton_Ponisti_RFID.Text = str_Btn_PONISTI_SVE_RF_ID_KARTICE
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Turns SortBy_Index into a DataView Sort expression and keeps the list's stored description
    ''' and the on-screen label in step with it. Indices 1 to 4 must match the rows built in
    ''' CreateSortByList_Narucitelji; any other value matches no case and leaves the previous sort,
    ''' description and label untouched. Because the grid is bound to this same view, changing Sort
    ''' reorders the grid rows without rebinding. Example: index 3 sorts ascending by
    ''' na_kucna_adresa, and the label reads the order prefix followed by the address string.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try
            Select Case Var_CurrentList_Obj.SortBy_Index
                Case 1
                    Var_CurrentList_Obj.Lista_DView.Sort = "na_ime"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV
                Case 2
                    Var_CurrentList_Obj.Lista_DView.Sort = "tv_ime"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                Case 3
                    Var_CurrentList_Obj.Lista_DView.Sort = "na_kucna_adresa"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_ADRESA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_ADRESA
                Case 4
                    Var_CurrentList_Obj.Lista_DView.Sort = "na_mjesto"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_MJESTO
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_MJESTO
            End Select
        Catch ex As Exception
            Dim tmpMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(tmpMessage,
                                                       Enum_MessageBox.MSG_ERROR)
            MyMessageBox.ShowDialog()
            mod_log_ErrorFileWrite("8652690004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the choices for the sort picker: an integer SortIndex that the picker hands back and
    ''' a display name. The indices and their meaning must stay identical to the cases in
    ''' Apply_GridListSort, because StartOption_NARUCITELJI_REDOSLIJED passes the chosen SortIndex
    ''' straight to it. Index 2 sorts by tv_ime, which is not among the columns set up in
    ''' UltraGrid_Main_InitializeLayout.
    ''' </summary>
    Private Function CreateSortByList_Narucitelji() As DataTable
        Dim tmpDTable As New DataTable

        tmpDTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        tmpDTable.Columns.Add("SortByName", Type.GetType("System.String"))

        tmpDTable.Rows.Add(1, str_SortBy_NAZIV)
        tmpDTable.Rows.Add(2, str_SortBy_TVRTKA)
        tmpDTable.Rows.Add(3, str_SortBy_ADRESA)
        tmpDTable.Rows.Add(4, str_SortBy_MJESTO)

        Return tmpDTable
    End Function


    ' ##################################################################################
    ' ###########################################################  FORM GUI / DESIGN
    ' ##################################################################################

    Private Sub Display_GUI()
        ' Applies the shared skin to every control, then chooses a layout by program type. The PC
        ' branch fills the form with the grid, hides both touch button panels and shows the F-key
        ' hint labels; any other program type shows all touch buttons and hides the hints. The
        ' non-PC branch does not set the panels' Visible or Dock, so there they keep their
        ' designer settings.
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_SORTBY(lbl_sortBy)

            SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            SET_GUI_FORMS_LABEL_MAIN(lbl_search)

            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledPodataka)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Ponisti_RFID)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            '---------------------------------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' za PC
                PanelMain2.Dock = DockStyle.Fill
                ' With the side and bottom button panels hidden just below, docking the grid to
                ' Fill lets it take the space those panels would have used.
                UltraGrid_Main.Dock = DockStyle.Fill

                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraButton_Redoslijed.Visible = False
                UltraButton_Upis.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_Brisi.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_PregledPodataka.Visible = False
                UltraButton_Ponisti_RFID.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                ' In the PC layout the F-key hint labels stand in for the buttons and describe the
                ' shortcuts handled in the KeyDown handler.
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                ' za POS
                UltraButton_Redoslijed.Visible = True
                UltraButton_Upis.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_Brisi.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_PregledPodataka.Visible = True
                UltraButton_Ponisti_RFID.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks the four scroll buttons and the keyboard button vertically in five equal slots
    ''' separated by var_RazmakIzmedjuBotuna. Slot height = (panel height - 4 gaps) / 5, rounded by
    ''' CInt. Example with a 503-pixel panel and a 5-pixel gap: (503 - 20) / 5 = 96.6, rounded to
    ''' 97, giving tops 0, 102, 204, 306 and 408.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim BtnCount As Integer = 5
            Dim PanH As Integer = Panel_Buttons_UpDown.Height
            Dim BtnHeight As Integer = CInt((PanH - ((BtnCount - 1) * var_RazmakIzmedjuBotuna)) / BtnCount)

            UltraButton_page_up.Height = BtnHeight
            UltraButton_up.Height = BtnHeight
            UltraButton_down.Height = BtnHeight
            UltraButton_page_down.Height = BtnHeight
            UltraButton_Keyboard.Height = BtnHeight

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, BtnHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * BtnHeight) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * BtnHeight) + (3 * var_RazmakIzmedjuBotuna))
            UltraButton_Keyboard.Location = New Point(UltraButton_Keyboard.Location.X, (4 * BtnHeight) + (4 * var_RazmakIzmedjuBotuna))
            ' This replaces the height set above with whatever is left below the keyboard button's
            ' top (503 - 408 = 95 in the example), so the last button ends exactly at the panel's
            ' bottom edge and absorbs any rounding surplus or shortfall.
            UltraButton_Keyboard.Height = PanH - UltraButton_Keyboard.Location.Y
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the seven bottom buttons in one row, each (panel width - 6 gaps) / 7 wide. Example
    ''' with a 700-pixel panel and a 5-pixel gap: (700 - 30) / 7 = 95.71, rounded to 96, giving left
    ''' edges 0, 101, 202, 303, 404, 505 and 606. Adding or removing a button means changing
    ''' BtnCount and every multiplier together.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim BtnCount As Integer = 7
            Dim PanW As Integer = Panel_Bottom_Buttons.Width
            Dim PanH As Integer = Panel_Bottom_Buttons.Height

            Dim BtnWidth As Integer = CInt((PanW - ((BtnCount - 1) * var_RazmakIzmedjuBotuna)) / BtnCount)

            UltraButton_Redoslijed.Width = BtnWidth
            UltraButton_Upis.Width = BtnWidth
            UltraButton_Izmjena.Width = BtnWidth
            UltraButton_Brisi.Width = BtnWidth
            UltraButton_PregledPodataka.Width = BtnWidth
            UltraButton_Ponisti_RFID.Width = BtnWidth
            UltraButton_Cancel.Width = BtnWidth

            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Upis.Location = New Point(BtnWidth + var_RazmakIzmedjuBotuna, UltraButton_Upis.Location.Y)
            UltraButton_Izmjena.Location = New Point((2 * BtnWidth) + (2 * var_RazmakIzmedjuBotuna), UltraButton_Izmjena.Location.Y)
            UltraButton_Brisi.Location = New Point((3 * BtnWidth) + (3 * var_RazmakIzmedjuBotuna), UltraButton_Brisi.Location.Y)
            UltraButton_PregledPodataka.Location = New Point((4 * BtnWidth) + (4 * var_RazmakIzmedjuBotuna), UltraButton_PregledPodataka.Location.Y)
            UltraButton_Ponisti_RFID.Location = New Point((5 * BtnWidth) + (5 * var_RazmakIzmedjuBotuna), UltraButton_Ponisti_RFID.Location.Y)
            UltraButton_Cancel.Location = New Point((6 * BtnWidth) + (6 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' Cancel takes the remaining width (700 - 606 = 94 in the example), so the row ends
            ' flush with the panel's right edge regardless of rounding.
            UltraButton_Cancel.Width = PanW - UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the search panel into two halves, with the static caption on the left and the typed
    ''' text on the right. Each label is 10 pixels narrower than half and starts 5 pixels into its
    ''' half. PanW / 2 is floating-point division and the result is converted to Integer on
    ''' assignment; for a 400-pixel panel both labels are 190 wide, at X = 5 and X = 205.
    ''' </summary>
    Private Sub Panel_Search_Resize(sender As Object, e As EventArgs) Handles panel_pretraga.Resize
        Try
            Dim PanW As Integer = panel_pretraga.Width
            lbl_stat_2.Width = (PanW / 2) - 10
            lbl_search.Width = (PanW / 2) - 10

            lbl_stat_2.Location = New Point(5, 0)
            lbl_search.Location = New Point((PanW / 2) + 5, 0)
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690008" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ' #############################################################################
    ' ##################### ADVANCED SEARCH
    ' #############################################################################
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        ' In advanced mode each printable character typed into the grid is appended to the search
        ' text and the filter is rebuilt at once, so the list narrows as the user types. Control
        ' characters such as Backspace are skipped here and handled in UltraGrid_Main_KeyUp. In
        ' standard mode nothing is filtered; the key is passed to the shared helper together with
        ' the na_ime column to move the selection by first letter.
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                If Char.IsControl(e.KeyChar) = False Then
                    lbl_search.Text = lbl_search.Text & e.KeyChar.ToString()
                    Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                End If
            Else
                ' STANDARDNA PRETRAGA
                mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "na_ime", e.KeyChar)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Backspace trims the last character of the search text and refilters. It is handled in KeyUp
    ''' because the KeyPress handler skips control characters. KeyValue 8 is the Backspace key code.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyUp(sender As Object, e As KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                Select Case e.KeyValue
                    Case 8 ' backspace
                        ' The empty check is required: on an empty string, Substring with length
                        ' -1 would throw.
                        If lbl_search.Text <> "" Then
                            lbl_search.Text = lbl_search.Text.Substring(0, lbl_search.Text.Length - 1)
                            Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                        End If
                End Select
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Filters the bound DataView by substring match on na_ime and stores the text in the list
    ''' object. An empty search gives LIKE'%%', the pattern the clear-search command uses to widen
    ''' the list again. The caption is recounted afterwards because the grid's row count follows the
    ''' view's filter.
    ''' </summary>
    Public Sub Grid_START_SEARCH_ADVANCED_MAIN(ByVal search_text As String)
        Try
            Var_CurrentList_Obj.Filter_Search_Text = search_text
            ' Single quotes are doubled so that a name like O'Neil becomes na_ime LIKE'%O''Neil%'
            ' rather than ending the string literal early.
            Dim tmpRowFilter As String = "na_ime LIKE'%" & Replace(Var_CurrentList_Obj.Filter_Search_Text, "'", "''") & "%'"
            Var_CurrentList_Obj.Lista_DView.RowFilter = tmpRowFilter

            UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_NARUCITELJI & " " &
                                  CStr(UltraGrid_Main.Rows.Count)
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' #############################################################################
    ' ##################### GRID MAIN
    ' #############################################################################
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        ' Keeps the selection in step with activation, so keyboard moves, the scroll buttons and
        ' helpers that only activate a row also highlight it.
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs when the grid initializes its layout for a data source, which includes the rebind after
    ''' the card column is cleared. Every column is first passed to the helper that sets columns
    ''' unvisible and read-only. The nine columns listed here then get a header, width, alignment
    ''' and a trailing number from 0 to 8 in listed order. Columns not listed, such as na_id_pk,
    ''' tv_ime, the phone columns, na_biljeska and na_popust, keep the state that first helper gave
    ''' them.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            ' The font size comes from configuration and applies to the whole grid layout, not to
            ' single columns.
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = CSng(varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_OSNOVNO)

            ' Widths are handed to the helper as strings, and tmpColWidth is reassigned before
            ' each column's call.
            Dim tmpColWidth As Integer = 160
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                       "na_ime",
                                                       str_GridHeader_IME_OSOBE, "",
                                                       CStr(tmpColWidth),
                                                       Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

            tmpColWidth = 110
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                       "na_kucna_adresa",
                                                       str_GridHeader_ADRESA, "",
                                                       CStr(tmpColWidth),
                                                       Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

            tmpColWidth = 40
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                       "na_adresa_broj",
                                                       str_GridHeader_BROJ, "",
                                                       CStr(tmpColWidth),
                                                       Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)

            tmpColWidth = 100
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                       "na_mjesto",
                                                       str_GridHeader_MJESTO, "",
                                                       CStr(tmpColWidth),
                                                       Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)


            tmpColWidth = 60
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                       "na_mjesto_postanski_broj",
                                                       str_GridHeader_POSTA, "",
                                                       CStr(tmpColWidth),
                                                       Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 4)

            tmpColWidth = 90
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                       "na_state",
                                                       str_GridHeader_DRZAVA, "",
                                                       CStr(tmpColWidth),
                                                       Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 5)

            tmpColWidth = 90
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                       "na_oib",
                                                       str_GridHeader_OIB, "",
                                                       CStr(tmpColWidth),
                                                       Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 6)

            tmpColWidth = 70
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                       "na_porezni_broj",
                                                       str_GridHeader_POR_BROJ, "",
                                                       CStr(tmpColWidth),
                                                       Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 7)

            tmpColWidth = 110
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main,
                                                       "na_kartica",
                                                       str_GridHeader_RF_ID, "",
                                                       CStr(tmpColWidth),
                                                       Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 8)


        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' #############################################################################
    ' ##################### BUTTONS EVENTS
    ' #############################################################################

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click,
        UltraButton_down.Click, UltraButton_page_down.Click
        ' The four scroll buttons share this handler and pass their own Name to the grid
        ' navigation helper, which works out the movement from it. Renaming one of these buttons
        ' in the designer changes what the helper receives.
        Try
            Dim SenderBtn As Infragistics.Win.Misc.UltraButton = sender

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, SenderBtn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' All action buttons share one handler that dispatches on the button's Name string, so the
    ''' case labels must match the designer names exactly. A renamed button falls through every case
    ''' and does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Redoslijed.Click,
                                                                                UltraButton_Upis.Click, UltraButton_Izmjena.Click, UltraButton_Brisi.Click,
                                                                                UltraButton_Keyboard.Click, UltraButton_PregledPodataka.Click,
                                                                                UltraButton_Ponisti_RFID.Click,
                                                                                UltraButton_Cancel.Click
        Try
            Dim SenderBtn As Infragistics.Win.Misc.UltraButton = sender

            Select Case SenderBtn.Name
                Case "UltraButton_Redoslijed"
                    StartOption_NARUCITELJI_REDOSLIJED()
                Case "UltraButton_Upis"
                    StartOption_NARUCITELJI_UPIS()
                Case "UltraButton_Izmjena"
                    StartOption_NARUCITELJI_IZMJENA()
                Case "UltraButton_Brisi"
                    StartOption_NARUCITELJI_BRISI()
                Case "UltraButton_Keyboard"
                    ' The on-screen keyboard opens with an empty text, and its result replaces the
                    ' search text entirely instead of appending to it.
                    memFrm_Touch_Keyboard_FULL.SetData("", 20,
                                                        str_Admin_ListBig_KeyboardMsg)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then
                        ' In advanced mode an empty keyboard result clears the filter. In standard
                        ' mode only the first character is used, to jump to a name, and an empty
                        ' result does nothing.
                        If varConfig_ADVANCED_SEARCH = True Then
                            lbl_search.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                            Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                        Else
                            If memFrm_Touch_Keyboard_FULL.keyboard_string <> "" Then
                                mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "na_ime",
                                                                       memFrm_Touch_Keyboard_FULL.keyboard_string.Substring(0, 1))
                            End If
                        End If
                    End If
                Case "UltraButton_PregledPodataka"
                    StartOption_NARUCITELJI_PREGLED_PODATAKA()
                Case "UltraButton_Ponisti_RFID"
                    StartOption_NARUCITELJI_PONISTI_RF_ID_KARTICE()
                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a modal form closes it and returns Cancel to the
                    ' code that opened this list.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' #############################################################################
    ' ##################### START OPTIONS
    ' #############################################################################
    Public Sub StartOption_PONISTI_PRETRAGU()
        ' Only advanced mode has a filter to clear; in standard mode F11 does nothing. The label
        ' is emptied first because later keystrokes append to it.
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                lbl_search.Text = ""
                Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652690016" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the sort picker filled from CreateSortByList_Narucitelji and, on OK, applies the
    ''' chosen order. Cancel leaves the current order. The index is stored on the list object, so it
    ''' stays with that object rather than with the form.
    ''' </summary>
    Public Sub StartOption_NARUCITELJI_REDOSLIJED()
        Try
            Dim MyForm_SELECT_SORTBY As New frm_Pub_LIST_SELECT_SORTBY
            MyForm_SELECT_SORTBY.SetData(CreateSortByList_Narucitelji)
            MyForm_SELECT_SORTBY.ShowDialog()
            If MyForm_SELECT_SORTBY.DialogResult = DialogResult.OK Then
                ' The picker returns a grid row from the table built in
                ' CreateSortByList_Narucitelji; its SortIndex cell holds one of the values 1 to 4
                ' that Apply_GridListSort understands.
                Dim SelectedSortByIndex As Integer = CInt(MyForm_SELECT_SORTBY.sel_SortByRow.Cells("SortIndex").Value)
                Var_CurrentList_Obj.SortBy_Index = SelectedSortByIndex
                Apply_GridListSort()
            End If
        Catch ex As Exception
            Dim tmpMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(tmpMessage,
                                                       Enum_MessageBox.MSG_ERROR)
            MyMessageBox.ShowDialog()
            mod_log_ErrorFileWrite("8652690017" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the item form for a new record and, on OK, copies the returned item into a new row of
    ''' the bound view instead of reloading the list. Each field goes through the same APP-to-DB
    ''' converter used on edit, except na_popust, which is stored as it comes. The column list must
    ''' match the one in StartOption_NARUCITELJI_IZMJENA, so that a later edit reads back what was
    ''' added here.
    ''' </summary>
    Public Sub StartOption_NARUCITELJI_UPIS()
        Try
            Dim tmpObj As New frm_Osnovno_NARUCITELJI_Item
            tmpObj.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)
            tmpObj.ShowDialog()

            If tmpObj.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim tmpItem As cls_osn_OSOBA_Item = tmpObj.Var_CurrentNarucitelj
                '------------------------------------------------------------------------
                Dim tmpNewRow As DataRowView = Var_CurrentList_Obj.Lista_DView.AddNew
                tmpNewRow("na_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(tmpItem.ID)
                tmpNewRow("na_ime") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Naziv)
                tmpNewRow("na_oib") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.OIB)
                tmpNewRow("na_tvrtka_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(tmpItem.Tvrtka_ID)
                tmpNewRow("tv_ime") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Tvrtka_Naziv)
                tmpNewRow("na_djelatno_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.DjelatnoMjesto)
                tmpNewRow("na_tel") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Tel_privatni)
                tmpNewRow("na_tel_u_tvrtci") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Tel_poslovni)
                tmpNewRow("na_mob") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Mobitel)
                tmpNewRow("na_kucna_adresa") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Adresa)
                tmpNewRow("na_adresa_broj") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Adresa_broj)
                tmpNewRow("na_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Mjesto)
                tmpNewRow("na_mjesto_postanski_broj") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.PostanskiBroj)
                tmpNewRow("na_state") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Drzava)
                tmpNewRow("na_porezni_broj") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.PorezniBroj)
                tmpNewRow("na_biljeska") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Zabiljeska)
                tmpNewRow("na_kartica") = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Kartica)
                tmpNewRow("na_popust") = tmpItem.Popust

                ' After EndEdit the view's current Sort and RowFilter apply to the new row, so it
                ' appears at its sorted position, and only if its name passes an active search
                ' filter. The selection helper then looks the row up by na_id_pk, using the ID the
                ' item form returned.
                tmpNewRow.EndEdit()

                mod_ultra_grid_SelectRow(UltraGrid_Main, "na_id_pk", CStr(tmpItem.ID))
                UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_NARUCITELJI & " " &
                                  CStr(UltraGrid_Main.Rows.Count)
            End If
        Catch ex As Exception
            Dim tmpMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(tmpMessage,
                                                       Enum_MessageBox.MSG_ERROR)
            MyMessageBox.ShowDialog()
            mod_log_ErrorFileWrite("8652690018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the active row's cells into a new item, opens it in edit mode and, on OK, writes the
    ''' returned item back into the same row. Without an active row nothing happens. Reading uses
    ''' the DB-to-APP converters and writing uses the APP-to-DB ones; na_popust is read as a double
    ''' and written directly. Both directions must cover the same columns, and the read mapping is
    ''' repeated in StartOption_NARUCITELJI_PREGLED_PODATAKA.
    ''' </summary>
    Public Sub StartOption_NARUCITELJI_IZMJENA()
        Try
            Dim tmpObj As New frm_Osnovno_NARUCITELJI_Item
            Dim tmpItem As New cls_osn_OSOBA_Item
            If UltraGrid_Main.ActiveRow Is Nothing Then
                Return
            End If
            Dim SelectedRow As UltraGridRow = UltraGrid_Main.ActiveRow
            '------------------------------------------------------------------------
            tmpItem.ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("na_id_pk").Value)
            tmpItem.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_ime").Value)
            tmpItem.OIB = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_oib").Value)
            tmpItem.Tvrtka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("na_tvrtka_fk").Value)
            tmpItem.Tvrtka_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("tv_ime").Value)
            tmpItem.DjelatnoMjesto = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_djelatno_mjesto").Value)
            tmpItem.Tel_privatni = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_tel").Value)
            tmpItem.Tel_poslovni = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_tel_u_tvrtci").Value)
            tmpItem.Mobitel = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_mob").Value)
            tmpItem.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_kucna_adresa").Value)
            tmpItem.Adresa_broj = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_adresa_broj").Value)
            tmpItem.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_mjesto").Value)
            tmpItem.PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_mjesto_postanski_broj").Value)
            tmpItem.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_state").Value)
            tmpItem.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_porezni_broj").Value)
            tmpItem.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_biljeska").Value)
            tmpItem.Kartica = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_kartica").Value)
            tmpItem.Popust = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("na_popust").Value)

            tmpObj.DisplayData(tmpItem, Enum_DialogMode.VIEW_EDIT)
            tmpObj.ShowDialog()

            ' Repaints this form once the dialog has closed and lets pending messages run, so the
            ' area the dialog covered is redrawn before the row is updated.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If tmpObj.DialogResult = Windows.Forms.DialogResult.OK Then
                tmpItem = tmpObj.Var_CurrentNarucitelj
                SelectedRow.Cells("na_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(tmpItem.ID)
                SelectedRow.Cells("na_ime").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Naziv)
                SelectedRow.Cells("na_oib").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.OIB)
                SelectedRow.Cells("na_tvrtka_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(tmpItem.Tvrtka_ID)
                SelectedRow.Cells("tv_ime").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Tvrtka_Naziv)
                SelectedRow.Cells("na_djelatno_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.DjelatnoMjesto)
                SelectedRow.Cells("na_tel").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Tel_privatni)
                SelectedRow.Cells("na_tel_u_tvrtci").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Tel_poslovni)
                SelectedRow.Cells("na_mob").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Mobitel)
                SelectedRow.Cells("na_kucna_adresa").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Adresa)
                SelectedRow.Cells("na_adresa_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Adresa_broj)
                SelectedRow.Cells("na_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Mjesto)
                SelectedRow.Cells("na_mjesto_postanski_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.PostanskiBroj)
                SelectedRow.Cells("na_state").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Drzava)
                SelectedRow.Cells("na_porezni_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.PorezniBroj)
                SelectedRow.Cells("na_biljeska").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Zabiljeska)
                SelectedRow.Cells("na_kartica").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmpItem.Kartica)
                SelectedRow.Cells("na_popust").Value = tmpItem.Popust
                ' UpdateData commits the cell edits to the bound data source. If a sorted column
                ' changed, the row can move within the view, so it is reselected by ID and then
                ' scrolled into view in the first scroll region.
                UltraGrid_Main.UpdateData()

                mod_ultra_grid_SelectRow(UltraGrid_Main, "na_id_pk", CStr(tmpItem.ID))
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(SelectedRow)
            End If
        Catch ex As Exception
            Dim tmpMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(tmpMessage,
                                                       Enum_MessageBox.MSG_ERROR)
            MyMessageBox.ShowDialog()
            mod_log_ErrorFileWrite("8652690019" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same cell-to-item copy as the edit command, but the form opens read-only and its
    ''' result is not checked, so this method leaves the grid unchanged.
    ''' </summary>
    Public Sub StartOption_NARUCITELJI_PREGLED_PODATAKA()
        Try
            Dim tmpObj As New frm_Osnovno_NARUCITELJI_Item
            Dim tmpItem As New cls_osn_OSOBA_Item

            If UltraGrid_Main.ActiveRow Is Nothing Then
                Return
            End If
            Dim SelectedRow As UltraGridRow = UltraGrid_Main.ActiveRow
            '------------------------------------------------------------------------
            tmpItem.ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("na_id_pk").Value)
            tmpItem.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_ime").Value)
            tmpItem.OIB = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_oib").Value)
            tmpItem.Tvrtka_ID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("na_tvrtka_fk").Value)
            tmpItem.Tvrtka_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("tv_ime").Value)
            tmpItem.DjelatnoMjesto = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_djelatno_mjesto").Value)
            tmpItem.Tel_privatni = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_tel").Value)
            tmpItem.Tel_poslovni = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_tel_u_tvrtci").Value)
            tmpItem.Mobitel = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_mob").Value)
            tmpItem.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_kucna_adresa").Value)
            tmpItem.Adresa_broj = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_adresa_broj").Value)
            tmpItem.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_mjesto").Value)
            tmpItem.PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_mjesto_postanski_broj").Value)
            tmpItem.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_state").Value)
            tmpItem.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_porezni_broj").Value)
            tmpItem.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_biljeska").Value)
            tmpItem.Kartica = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_kartica").Value)
            tmpItem.Popust = mod_convert_data_DB_To_APP_Get_DOUBLE(SelectedRow.Cells("na_popust").Value)

            tmpObj.DisplayData(tmpItem, Enum_DialogMode.VIEW_READONLY)
            tmpObj.ShowDialog()
        Catch ex As Exception
            Dim tmpMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(tmpMessage,
                                                       Enum_MessageBox.MSG_ERROR)
            MyMessageBox.ShowDialog()
            mod_log_ErrorFileWrite("8652690020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After the user confirms, clears the card column for every record with one UPDATE that runs
    ''' through the wait form, which executes the script while a modal dialog is shown. On OK the
    ''' whole list is reloaded from the database and rebound, because any row's card value may have
    ''' changed. An Abort result shows the wait form's error text; any other result changes nothing.
    ''' </summary>
    Public Sub StartOption_NARUCITELJI_PONISTI_RF_ID_KARTICE()
        Try
            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(str_frmNARUCITELJIlist_AskDeleteRFID, Enum_MessageBox.MSG_QUESTION)
            MyMessageBox.ShowDialog()

            If MyMessageBox.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The statement has no WHERE clause, so it affects every row in the table,
                ' including rows hidden by the current search filter.
                Dim MyScript As String = "UPDATE NARUCITELJI SET na_kartica = NULL"
                Dim MyFWait As New frm_Pub_WAIT_BW_MAIN
                MyFWait.enum_IndexDBAction = Enum_DB_Wait.EXECUTE_SQL_SCRIPT
                MyFWait.ArgumentObj_1 = MyScript
                MyFWait.ShowDialog()
                If MyFWait.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' This replaces the list object passed in through SetData. Apply_GridListSort
                    ' then uses the SortBy_Index carried by the newly loaded object, not the index
                    ' chosen earlier. The search text is applied again only in advanced mode and
                    ' only when it is not empty.
                    Var_CurrentList_Obj = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(-1)
                    ' Clearing DataSource first makes the grid let go of the old view before it
                    ' binds the new one, so its layout is initialized again for the new data.
                    UltraGrid_Main.DataSource = Nothing
                    UltraGrid_Main.DataSource = Var_CurrentList_Obj.Lista_DView
                    Apply_GridListSort()
                    If varConfig_ADVANCED_SEARCH = True AndAlso lbl_search.Text <> "" Then
                        Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                    End If
                    UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_NARUCITELJI & " " &
                                          CStr(UltraGrid_Main.Rows.Count)
                    Dim MyMessage_DONE_OK As New frm_Pub_MESSAGEBOX(str_frmNARUCITELJIlist_DeleteRFID_Done_OK, Enum_MessageBox.MSG_INFO)
                    MyMessage_DONE_OK.ShowDialog()
                ElseIf MyFWait.DialogResult = Windows.Forms.DialogResult.Abort Then
                    Dim MyMessageBox_BW_ERR As New frm_Pub_MESSAGEBOX(MyFWait.m_bw_ErrMess, Enum_MessageBox.MSG_ERROR)
                    MyMessageBox_BW_ERR.ShowDialog()
                End If
            End If
        Catch ex As Exception
            Dim tmpMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(tmpMessage,
                                                       Enum_MessageBox.MSG_ERROR)
            MyMessageBox.ShowDialog()
            mod_log_ErrorFileWrite("8652693344" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' ###########################################################################
    ' ############################################################################ BRISANJE
    Public Sub StartOption_NARUCITELJI_BRISI()
        ' Deletes the active row only when the database reports nothing that depends on it.
        ' DBase_DeleteInfo_NARUCITELJI returns a DataSet whose first table lists the blocking
        ' references; any row there opens the delete-error form and stops. Otherwise the user
        ' confirms, the record is deleted in the database, and only then is the grid row removed,
        ' so a database failure reaches the catch before the grid changes.
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then
                Return
            End If

            Dim SelectedRow As UltraGridRow = UltraGrid_Main.ActiveRow
            '-------------------------------------------------------------------------
            Dim ID_Delete As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedRow.Cells("na_id_pk").Value)
            Dim Naziv_Delete As String = mod_convert_data_DB_To_APP_Get_TEXT(SelectedRow.Cells("na_ime").Value)
            ' The index is captured before deletion because the row is gone afterwards. Once the
            ' row is removed, that index refers to the row that now sits in its position, and it
            ' is passed to the selection helper.
            Dim Index_Delete_Row As Integer = UltraGrid_Main.ActiveRow.Index
            '--------------------------------------------------------------------------
            Dim tmpDSet As DataSet = var_DatabaseObject.DBase_DeleteInfo_NARUCITELJI(ID_Delete)
            If (tmpDSet.Tables(0).Rows.Count <> 0) Then
                Dim FormError As New frm_Osn_DELETE_Error
                FormError.DisplayData(Naziv_Delete, Enum_Form_Data_DeleteError.NARUCITELJI, tmpDSet)
                FormError.ShowDialog()
                Return
            Else
                Dim MyMessageBox As New frm_Pub_MESSAGEBOX(str_frmNARUCITELJIlist_AskDelete, Enum_MessageBox.MSG_QUESTION)
                MyMessageBox.ShowDialog()

                If MyMessageBox.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Return
                End If

                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                var_DatabaseObject.DBase_Delete_NARUCITELJI(ID_Delete)
                ' Delete(False) removes the row without the grid's own confirmation prompt, since
                ' the user has already confirmed above.
                SelectedRow.Delete(False)

                mod_ultra_grid_SelectRow(UltraGrid_Main, Index_Delete_Row)
                UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_NARUCITELJI & " " &
                                  CStr(UltraGrid_Main.Rows.Count)
            End If
        Catch ex As Exception
            Dim tmpMessage As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim MyMessageBox As New frm_Pub_MESSAGEBOX(tmpMessage,
                                                       Enum_MessageBox.MSG_ERROR)
            MyMessageBox.ShowDialog()
            mod_log_ErrorFileWrite("8652690021" & vbNewLine & ex.ToString)
        End Try
    End Sub


End Class
