' Lists companies in an Infragistics grid bound to the DataView of a cls_osn_TVRTKA_List object
' and runs every company action from it: sort, search, add, edit, view, delete, contact persons
' and printing. The caller builds the form, which styles and labels itself, and must then call
' SetData before any action, because sorting, searching and printing all read Var_CurrentList_Obj.
' Function keys and the touch buttons lead to the same StartOption_ methods, which open dialogs
' and then write the results back into the bound view and recolour the rows. Methods that touch
' data show a translated message on failure, and every method logs the exception.
Imports Infragistics.Win

Public Class frm_Osnovno_TVRTKE_List

    ''' <summary>
    ''' The list object shared by all actions. Its Lista_DView holds the grid's data, its Sort and
    ''' RowFilter, and it also keeps SortBy_Index, SortBy_Description and Filter_Search_Text. Only
    ''' SetData assigns it, so until then any sort, search or print fails inside its Try block.
    ''' </summary>
    Public Var_CurrentList_Obj As cls_osn_TVRTKA_List

    ''' <summary>
    ''' Builds and styles the form but loads no data; SetData must follow before the form is shown.
    ''' Each step sits inside one Try, so a failure part way leaves the remaining steps undone and
    ''' is only logged.
    ''' </summary>
    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            lbl_search.Text = ""

            ' Display_GUI decides visibility from the program type, and SetAllStaticStrings then
            ' fills in the texts. Neither one reads the grid data, so both are safe to run before
            ' SetData.
            Display_GUI()
            SetAllStaticStrings()

            ' Without advanced search, typing jumps to a row by its first letter instead of
            ' building a search text, so the search caption and the search text label are hidden.
            If varConfig_ADVANCED_SEARCH = False Then
                lbl_stat_2.Visible = False
                lbl_search.Visible = False
            End If

            ' A bordered form only when the toolbar option is on; otherwise the form has no border
            ' or caption bar, and Escape or the Cancel button is the way out.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710000" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "KEYBOARD and PICTURE CLICK EVENTS"

    ''' <summary>
    ''' Form-level keys mirror the touch buttons. F2 sorts, F4 opens persons, F5 adds, F6 edits, F7
    ''' prints, F8 deletes, Enter views, F10 opens the calculator and F11 clears the search. Each
    ''' case calls the same method that the matching button uses.
    ''' </summary>
    Private Sub frm_Osnovno_TVRTKE_List_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            Select Case e.KeyCode
                Case Keys.F2
                    'REDOSLIJED
                    StartOption_TVRTKE_REDOSLIJED()

                Case Keys.F4
                    'NARUCITELJI
                    StartOption_TVRTKE_NARUCITELJI()

                Case Keys.F5
                    'UPIS
                    StartOption_TVRTKE_UPIS()

                Case Keys.F6
                    'IZMJENA
                    StartOption_TVRTKE_IZMJENA()

                Case Keys.F7
                    'TISAK
                    StartOption_TVRTKE_TISAK()

                Case Keys.F8
                    'BRISI
                    StartOption_TVRTKE_BRISI()

                ' Enter opens the active row in read-only mode; with no active row the called
                ' method returns at once.
                Case Keys.Enter

                    StartOption_TVRTKE_PREGLED_PODATAKA()

                Case Keys.F10
                    'KALKULATOR
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    StartOption_PONISTI_PRETRAGU()

                ' Escape closes the dialog with OK, while the Cancel button closes it with Cancel,
                ' so the caller can tell the two exits apart.
                Case Keys.Escape
                    DialogResult = Windows.Forms.DialogResult.OK

                ' F3 and F9 are listed with no action, so pressing them does nothing here.
                Case Keys.F3

                Case Keys.F9

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710001" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "SET DATA and RESIZE"

    ''' <summary>
    ''' Binds the grid to the list's DataView, sorts it by name and shows the row count in the grid
    ''' caption. Because the grid is bound to the view itself, a later change to Sort or RowFilter
    ''' on that view reorders or narrows the grid with no rebinding.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_osn_TVRTKA_List)
        Try
            'INIT The Data variables
            Var_CurrentList_Obj = InObj
            'BIND THE GRID 
            Me.UltraGrid_Main.DataSource = Var_CurrentList_Obj.Lista_DView
            'Apply the grid design
            Var_CurrentList_Obj.SortBy_Index = 1
            ' Index 1 is the name sort, so every load starts sorted by tv_ime whatever sort the
            ' passed object held. Apply_GridListSort also colours the rows, which needs the grid
            ' rows to exist, so it comes after the binding.
            Apply_GridListSort()

            ' The caption is the static grid title plus the visible row count, for example the
            ' title followed by " 42" for 42 rows. Search, add and delete rebuild it the same way.
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_TVRTKE & " " & Me.UltraGrid_Main.Rows.Count
        Catch ex As Exception
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMessage As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            frmMessage.ShowDialog()
            mod_log_ErrorFileWrite("8652710002" & vbNewLine & ex.ToString)
        End Try
    End Sub


#End Region

#Region "Form SPECIFIC  FUNCTIONS"

    ''' <summary>
    ''' Copies the shared language strings into the captions, the F-key hint labels and the button
    ''' texts. The F-key hints matter on the PC layout, where the buttons are hidden.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            'Set the text strings static
            lbl_stat_2.Text = str_PT_PRETRAGA

            Me.Text = str_Admin_ListBig_MainString_TVRTKE
            lbl_main.Text = str_Admin_ListBig_MainString_TVRTKE
            lab_F_options_1.Text = str_Admin_ListBig_Foption1_TVRTKE
            lab_F_options_2.Text = str_Admin_ListBig_Foption2_TVRTKE

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_Upis.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisi.Text = str_Btn_BRISI
            UltraButton_Tisak.Text = str_Btn_ISPIS
            UltraButton_PregledPodataka.Text = str_Btn_DETALJNI_PRIKAZ
            UltraButton_Narucitelji.Text = str_Btn_OSOBE

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Maps SortBy_Index to a DataView sort column and stores the matching description, which is
    ''' also shown in lbl_sortBy. Cases 1 to 4 match the SortIndex values built in
    ''' CreateSortByList_Tvrtke, and the two must stay in step. An index outside 1 to 4 leaves the
    ''' sort and the label as they were.
    ''' </summary>
    Public Sub Apply_GridListSort()
        Try
            'Apply the strings and the sort on the grid
            Select Case Var_CurrentList_Obj.SortBy_Index
                Case 1
                    Var_CurrentList_Obj.Lista_DView.Sort = "tv_ime"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_NAZIV
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_NAZIV
                Case 2
                    Var_CurrentList_Obj.Lista_DView.Sort = "tv_kontakt_osoba"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KONTAKT_OSOBA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_KONTAKT_OSOBA
                Case 3
                    Var_CurrentList_Obj.Lista_DView.Sort = "tv_adresa"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_ADRESA
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_ADRESA
                Case 4
                    Var_CurrentList_Obj.Lista_DView.Sort = "tv_mjesto"
                    Var_CurrentList_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_MJESTO
                    lbl_sortBy.Text = str_REDOSLIJED & " " & str_SortBy_MJESTO
            End Select
            ' Row colours are set on grid row objects, so they are reapplied after every sort
            ' change.
            RedisplayGridBasedOnStopListaValues()
        Catch ex As Exception
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMessage As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            frmMessage.ShowDialog()
            mod_log_ErrorFileWrite("8652710004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Paints each grid row in the skin's error colour when its tv_stop_tvrtka flag converts to
    ''' True, and in the normal row colour otherwise. Both branches assign a colour, so a row whose
    ''' flag was cleared loses the error colour. Add, edit, delete and sort all call this after
    ''' changing rows.
    ''' </summary>
    Public Sub RedisplayGridBasedOnStopListaValues()
        Try
            Dim Counter As Integer
            For Counter = 0 To Me.UltraGrid_Main.Rows.Count - 1
                ' The flag goes through the DB-to-app boolean converter rather than a direct cast,
                ' so whatever that converter accepts for a database value decides the colour.
                If mod_convert_data_DB_To_APP_Get_BOOLEAN(Me.UltraGrid_Main.Rows(Counter).Cells("tv_stop_tvrtka").Value) = True Then
                    Me.UltraGrid_Main.Rows(Counter).Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_Error_ForeColor
                Else
                    Me.UltraGrid_Main.Rows(Counter).Appearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
                End If
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the two-column table shown by the sort picker: SortIndex (Int32) and SortByName. The
    ''' indexes 1 to 4 are the same ones Apply_GridListSort switches on, so adding a sort means
    ''' adding a row here and a Case there.
    ''' </summary>
    Private Function CreateSortByList_Tvrtke() As DataTable
        Dim Temp_dt As New DataTable
        'First Create Columns
        Temp_dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        Temp_dt.Columns.Add("SortByName", Type.GetType("System.String"))
        'Add SortBy Type - ADD ROWS
        Temp_dt.Rows.Add(1, str_SortBy_NAZIV)
        Temp_dt.Rows.Add(2, str_SortBy_KONTAKT_OSOBA)
        Temp_dt.Rows.Add(3, str_SortBy_ADRESA)
        Temp_dt.Rows.Add(4, str_SortBy_MJESTO)
        'return the value
        Return Temp_dt
    End Function

    ''' <summary>
    ''' Applies the skin to the form, labels, grid and buttons, then chooses between two layouts by
    ''' program type. In the PC layout the grid fills the form, the touch panels and buttons are
    ''' hidden and the F-key hint labels are shown, so the keyboard is the only way to reach the
    ''' actions. In the other layout the buttons are shown and the hints hidden.
    ''' </summary>
    Private Sub Display_GUI()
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

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Narucitelji)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledPodataka)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            'Check if the PC verzion is in question
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' The middle panel and the grid take all the space freed by hiding the side and
                ' bottom button panels.
                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill

                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraButton_Redoslijed.Visible = False
                UltraButton_Narucitelji.Visible = False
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
                ' In the touch layout every action button is visible and the F-key hint labels
                ' below are hidden.
                UltraButton_Redoslijed.Visible = True
                UltraButton_Narucitelji.Visible = True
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
            mod_log_ErrorFileWrite("8652710006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks five buttons vertically with an equal gap between them. The keyboard button is last
    ''' and takes whatever height is left.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim buttonCount As Integer = 5
            Dim panelHeight As Integer = Panel_Buttons_UpDown.Height
            ' With Integer operands, / gives a Double, and assigning it to an Integer rounds it.
            ' For example, with a panel height of 300 and a gap of 5: (300 - 4*5) / 5 = 56, so the
            ' tops sit at 0, 61, 122, 183 and 244. With a height of 304, 284 / 5 = 56.8 rounds up
            ' to 57.
            Dim buttonHeight As Integer = (panelHeight - (buttonCount - 1) * var_RazmakIzmedjuBotuna) / buttonCount

            'Resize the buttons
            UltraButton_page_up.Height = buttonHeight
            UltraButton_up.Height = buttonHeight
            UltraButton_down.Height = buttonHeight
            UltraButton_page_down.Height = buttonHeight
            UltraButton_Keyboard.Height = buttonHeight

            'set the location of the buttons
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, buttonHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * buttonHeight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * buttonHeight + 3 * var_RazmakIzmedjuBotuna)
            UltraButton_Keyboard.Location = New Point(UltraButton_Keyboard.Location.X, 4 * buttonHeight + 4 * var_RazmakIzmedjuBotuna)

            ' Absorbs the rounding so the column ends exactly at the panel's bottom edge. With a
            ' height of 304 and a gap of 5, the keyboard button's top is 4*57 + 20 = 248, so its
            ' height is 304 - 248 = 56 rather than 57.
            UltraButton_Keyboard.Height = panelHeight - UltraButton_Keyboard.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays the eight bottom buttons out in one row with equal gaps; Cancel is last and takes the
    ''' leftover width. The heights and Y positions stay as the designer set them.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim buttonCount As Integer = 8
            Dim panelWidth As Integer = Panel_Bottom_Buttons.Width
            Dim panelHeight As Integer = Panel_Bottom_Buttons.Height
            ' For example, with a width of 800 and a gap of 5: (800 - 7*5) / 8 = 95.625, which
            ' rounds to 96. The buttons then start at 0, 101, 202 and so on, with Cancel at 7*96 +
            ' 35 = 707.
            Dim buttonWidth As Integer = (panelWidth - (buttonCount - 1) * var_RazmakIzmedjuBotuna) / buttonCount

            'Resize the buttons - WIDTH
            UltraButton_Redoslijed.Width = buttonWidth
            UltraButton_Upis.Width = buttonWidth
            UltraButton_Izmjena.Width = buttonWidth
            UltraButton_Brisi.Width = buttonWidth
            UltraButton_PregledPodataka.Width = buttonWidth
            UltraButton_Narucitelji.Width = buttonWidth
            UltraButton_Tisak.Width = buttonWidth
            UltraButton_Cancel.Width = buttonWidth

            'set the location of the buttons
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_Upis.Location = New Point(buttonWidth + var_RazmakIzmedjuBotuna, UltraButton_Upis.Location.Y)
            UltraButton_Izmjena.Location = New Point(2 * buttonWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_Izmjena.Location.Y)
            UltraButton_Brisi.Location = New Point(3 * buttonWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Brisi.Location.Y)
            UltraButton_PregledPodataka.Location = New Point(4 * buttonWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_PregledPodataka.Location.Y)
            UltraButton_Narucitelji.Location = New Point(5 * buttonWidth + 5 * var_RazmakIzmedjuBotuna, UltraButton_Narucitelji.Location.Y)
            UltraButton_Tisak.Location = New Point(6 * buttonWidth + 6 * var_RazmakIzmedjuBotuna, UltraButton_Tisak.Location.Y)
            UltraButton_Cancel.Location = New Point(7 * buttonWidth + 7 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)

            ' Cancel's width becomes 800 - 707 = 93 in that example, so the row ends exactly at
            ' the panel's right edge even when rounding made the other buttons wider.
            UltraButton_Cancel.Width = panelWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Splits the search panel into two halves, with the caption on the left and the typed search
    ''' text on the right. For example, with a width of 600 each label is 290 wide, placed at x = 5
    ''' and x = 305, so the right label ends at 595.
    ''' </summary>
    Private Sub Panel_Search_Resize(sender As Object, e As System.EventArgs) Handles panel_pretraga.Resize
        Try
            Dim PanelWidth As Integer = panel_pretraga.Width
            lbl_stat_2.Width = (PanelWidth / 2) - 10
            lbl_search.Width = (PanelWidth / 2) - 10
            lbl_stat_2.Location = New Point(5, 0)
            lbl_search.Location = New Point((PanelWidth / 2) + 5, 0)
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710009" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GRID and KEYBOARD EVENTS . . ."

    ''' <summary>
    ''' In advanced search mode, each printable character is appended to the search text and the
    ''' view is filtered again on every key. Otherwise the key jumps to a row by the first letter of
    ''' tv_ime.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                ' Control characters such as Backspace and Enter are skipped here. Backspace is
                ' handled in KeyUp, and Enter reaches the form's KeyDown.
                If Not Char.IsControl(e.KeyChar) Then
                    lbl_search.Text = lbl_search.Text & e.KeyChar.ToString
                    Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                End If
            Else
                ' Without advanced search no text builds up; each key is passed on alone with the
                ' tv_ime column.
                mod_ultra_grid_SelectRow_ByFirstLetter(Me.UltraGrid_Main, "tv_ime", e.KeyChar)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Backspace removes the last search character and filters again, for example "abc" becomes
    ''' "ab". This only happens in advanced mode, matching where KeyPress builds the text.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                Select Case e.KeyValue
                    Case System.Windows.Forms.Keys.Back
                        ' The empty check is required, because Substring(0, -1) on an empty text
                        ' would throw.
                        If lbl_search.Text <> "" Then
                            lbl_search.Text = lbl_search.Text.Substring(0, lbl_search.Text.Length - 1)
                            Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
                        End If

                End Select
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the text on the list object and sets the view's RowFilter to a substring match on
    ''' tv_ime. The bound grid narrows at once and the caption shows the new count. An empty text
    ''' gives LIKE '%%', which StartOption_PONISTI_PRETRAGU uses to undo the search. Row colours are
    ''' not repainted here.
    ''' </summary>
    Public Sub Grid_START_SEARCH_ADVANCED_MAIN(ByVal search_text As String)
        'Start the search, type of search is specific based on GRID (DINAMIC and FLEXIBLE FUNCTION)
        Try
            Var_CurrentList_Obj.Filter_Search_Text = search_text
            Dim strFilter As String
            ' Single quotes are doubled so the text stays inside the filter's quoted literal; for
            ' example O'Neil becomes tv_ime LIKE'%O''Neil%'. No other characters are changed.
            strFilter = "tv_ime LIKE'%" & Replace(Var_CurrentList_Obj.Filter_Search_Text, "'", "''") & "%'"
            ' The filter goes onto the same DataView the grid is bound to, so the grid narrows
            ' with no rebinding. The list object the print actions receive is the one holding this
            ' view.
            Var_CurrentList_Obj.Lista_DView.RowFilter = strFilter
            'Label od korisnickog interfejsa
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_TVRTKE & " " & Me.UltraGrid_Main.Rows.Count
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects the row that has just become active, so the highlight follows keyboard and button
    ''' navigation. If ActiveRow is Nothing, the resulting exception is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid sets up its layout for the bound data. It hides every column and turns
    ''' off editing, then shows only the nine listed columns with their headers, widths and
    ''' alignments, and applies the configured list font size.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Hiding everything first means columns that are not listed, such as tv_iban,
            ' tv_email, tv_sifra or tv_stop_tvrtka, stay in the data for edit, view and colouring
            ' but are never shown.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Me.UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_OSNOVNO

            ' The numeric arguments are the width and a trailing number that runs 0 to 8 in the
            ' order the columns are listed. The empty string is passed the same way for every
            ' column.
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_ime", str_GridHeader_NAZIV_TVRTKE, "", 200, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_adresa", str_GridHeader_ADRESA, "", 130, HAlign.Right, HAlign.Right, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_adresa_broj", str_GridHeader_BROJ, "", 30, HAlign.Left, HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_mjesto_postanski_broj", str_GridHeader_POSTA, "", 40, HAlign.Right, HAlign.Right, 3)

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_mjesto", str_GridHeader_MJESTO, "", 110, HAlign.Left, HAlign.Left, 4)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_maticni_broj", str_GridHeader_MB, "", 100, HAlign.Right, HAlign.Right, 5)

            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_oib", str_GridHeader_OIB, "", 110, HAlign.Right, HAlign.Right, 6)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_tel", str_GridHeader_TEL, "", 120, HAlign.Right, HAlign.Right, 7)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_kontakt_osoba", str_GridHeader_KONTAKT_OSOBA, "", 130, HAlign.Right, HAlign.Right, 8)

        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710014" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "UltraButton_All_Click - FUNCTION KEYS"

    ''' <summary>
    ''' The four navigation buttons share one handler.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper receives only the button's Name, so that name is the only thing telling
            ' the four buttons apart.
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, btn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all nine action buttons and dispatches on the control's Name string.
    ''' Renaming a button in the designer makes its click match no Case and do nothing, with no
    ''' error.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_Redoslijed.Click, _
                                                                                                UltraButton_Upis.Click, _
                                                                                                UltraButton_Izmjena.Click, _
                                                                                                UltraButton_Brisi.Click, _
                                                                                                UltraButton_PregledPodataka.Click, _
                                                                                                UltraButton_Tisak.Click, _
                                                                                                UltraButton_Narucitelji.Click, _
                                                                                                UltraButton_Keyboard.Click, _
                                                                                                UltraButton_Cancel.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' Most cases call the same StartOption_ methods as the form's function keys, so
            ' keyboard and touch users get identical behaviour.
            Select Case btn.Name
                Case "UltraButton_Redoslijed"
                    'REDOSLIJED
                    StartOption_TVRTKE_REDOSLIJED()
                Case "UltraButton_Narucitelji"
                    'NARUCITELJI
                    StartOption_TVRTKE_NARUCITELJI()
                Case "UltraButton_Upis"
                    'UPIS
                    StartOption_TVRTKE_UPIS()
                Case "UltraButton_Izmjena"
                    'IZMJENA
                    StartOption_TVRTKE_IZMJENA()
                Case "UltraButton_Brisi"
                    'BRISI
                    StartOption_TVRTKE_BRISI()
                Case "UltraButton_Tisak"
                    'TISAK
                    StartOption_TVRTKE_TISAK()
                ' The on-screen keyboard starts empty, and its DialogResult is read after it
                ' closes. In advanced mode the typed string replaces the whole search text, so it
                ' is not appended as physical keys are. Otherwise only its first character is used
                ' for the letter jump.
                Case "UltraButton_Keyboard"
                    'Prilagodni unos
                    memFrm_Touch_Keyboard_FULL.SetData("", 20, str_Admin_ListBig_KeyboardMsg)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' The keyboard's result is applied only when it closed with OK.
                        If varConfig_ADVANCED_SEARCH = True Then
                            lbl_search.Text = memFrm_Touch_Keyboard_FULL.keyboard_string
                            Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)

                        Else
                            ' The empty check protects Substring(0, 1), which would throw on an
                            ' empty string.
                            If memFrm_Touch_Keyboard_FULL.keyboard_string <> "" Then
                                mod_ultra_grid_SelectRow_ByFirstLetter(Me.UltraGrid_Main, "tv_ime", memFrm_Touch_Keyboard_FULL.keyboard_string.Substring(0, 1))
                            End If
                        End If
                    End If
                Case "UltraButton_PregledPodataka"
                    'DETALJNI PRIKAZ PODATAKA
                    StartOption_TVRTKE_PREGLED_PODATAKA()

                ' Cancel closes with DialogResult.Cancel, unlike Escape, which returns OK.
                Case "UltraButton_Cancel"
                    'POVRATAK NA PRETHODNI FORM
                    DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710016" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Clears the search by filtering with an empty text, which matches every name and refreshes
    ''' the caption count. Without advanced search there is no search text, so nothing happens.
    ''' </summary>
    Public Sub StartOption_PONISTI_PRETRAGU()
        Try
            If varConfig_ADVANCED_SEARCH = True Then
                lbl_search.Text = ""
                Grid_START_SEARCH_ADVANCED_MAIN(lbl_search.Text)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the sort picker with the four options from CreateSortByList_Tvrtke. On OK, the chosen
    ''' row's SortIndex becomes the list's sort index and is applied. On any other result the
    ''' current sort stays.
    ''' </summary>
    Public Sub StartOption_TVRTKE_REDOSLIJED()
        Try
            'Create the SELECT SORT for REPORT DESIGN
            Dim frmSort As New frm_Pub_LIST_SELECT_SORTBY
            frmSort.SetData(CreateSortByList_Tvrtke())
            frmSort.ShowDialog()

            If frmSort.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The value is read from the picker's selected row. If that row is missing, the
                ' error is caught below and shown as a message.
                Var_CurrentList_Obj.SortBy_Index = frmSort.sel_SortByRow.Cells("SortIndex").Value
                Apply_GridListSort()
            End If

        Catch ex As Exception
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMessage As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            frmMessage.ShowDialog()
            mod_log_ErrorFileWrite("8652710018" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the company form in new-record mode with no item. On OK, it adds the returned company
    ''' as a new row of the bound DataView. This code writes only to the view; it makes no database
    ''' call of its own.
    ''' </summary>
    Public Sub StartOption_TVRTKE_UPIS()
        Try
            Dim frmItem As New frm_Osnovno_TVRTKE_Item
            frmItem.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)
            frmItem.ShowDialog()
            ' Repaints this form and lets pending messages run after the modal dialog closes,
            ' before the grid is changed.
            Me.Refresh()
            Application.DoEvents()

            If frmItem.DialogResult = Windows.Forms.DialogResult.OK Then
                'Add the row to the DataView
                Dim Current As cls_osn_TVRTKA_Item = frmItem.VarCurrentCompany
                ' AddNew starts a pending row in the view. Each column is filled through the
                ' app-to-DB converters, and EndEdit below commits the row to the underlying table.
                ' These are the same 19 columns that edit and view read, so a new column must be
                ' added in all four places.
                Dim curRow As DataRowView = Var_CurrentList_Obj.Lista_DView.AddNew
                With curRow
                    .Item("tv_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(Current.ID)
                    .Item("tv_ime") = mod_convert_data_APP_To_DB_Get_TEXT(Current.Naziv)
                    .Item("tv_adresa") = mod_convert_data_APP_To_DB_Get_TEXT(Current.Adresa)
                    .Item("tv_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(Current.Mjesto)
                    .Item("tv_maticni_broj") = mod_convert_data_APP_To_DB_Get_TEXT(Current.MB)
                    .Item("tv_oib") = mod_convert_data_APP_To_DB_Get_TEXT(Current.OIB)
                    .Item("tv_iban") = mod_convert_data_APP_To_DB_Get_TEXT(Current.IBAN)
                    .Item("tv_tel") = mod_convert_data_APP_To_DB_Get_TEXT(Current.Tel)
                    .Item("tv_adresa_broj") = mod_convert_data_APP_To_DB_Get_TEXT(Current.Adresa_Broj)
                    .Item("tv_email") = mod_convert_data_APP_To_DB_Get_TEXT(Current.EMail)
                    .Item("tv_kontakt_osoba") = mod_convert_data_APP_To_DB_Get_TEXT(Current.KontaktOsoba)
                    .Item("tv_mjesto_postanski_broj") = mod_convert_data_APP_To_DB_Get_TEXT(Current.Mjesto_PostanskiBroj)

                    .Item("tv_sifra") = mod_convert_data_APP_To_DB_Get_TEXT(Current.Sifra)
                    .Item("tv_odgoda_placanja") = mod_convert_data_APP_To_DB_Get_INTEGER(Current.BrDanaOdgode)

                    ' The stop flag is stored as given, without a converter, unlike every other
                    ' column here.
                    .Item("tv_stop_tvrtka") = Current.StopLista
                    .Item("tv_note") = mod_convert_data_APP_To_DB_Get_TEXT(Current.Zabiljeska)
                    .Item("tv_time_inserted") = mod_convert_data_APP_To_DB_Get_DATE(Current.VrijemeUnosa)
                    .Item("tv_state") = mod_convert_data_APP_To_DB_Get_TEXT(Current.Drzava)

                    .Item("tv_porezni_broj") = mod_convert_data_APP_To_DB_Get_TEXT(Current.PorezniBroj)

                    ' Until EndEdit the row is only pending in the view. Committing it lets the
                    ' view's current Sort and RowFilter place it, or leave it out if it fails the
                    ' filter.
                    .EndEdit()
                End With
                'Redisplay GRID
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "tv_id_pk", Current.ID)

                ' Caption and colours are refreshed after the new row is in place, so the count
                ' includes it when it passes the filter, and a stopped company shows in the error
                ' colour at once.
                Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_TVRTKE & " " & Me.UltraGrid_Main.Rows.Count
                RedisplayGridBasedOnStopListaValues()
            End If

        Catch ex As Exception
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMessage As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            frmMessage.ShowDialog()
            mod_log_ErrorFileWrite("8652710019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the active row's 19 columns into a company object, opens the form in edit mode, and
    ''' on OK writes the returned values back into the same grid row. It returns with no action when
    ''' no row is active.
    ''' </summary>
    Public Sub StartOption_TVRTKE_IZMJENA()
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            End If

            ' The row reference is kept across the dialog so the results go back into the very row
            ' that was opened, even if the active row changes meanwhile.
            Dim curROW As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow
            ' Each cell passes through a DB-to-app converter, so database values are converted to
            ' the app's types before the form sees them; the reverse converters are used on the
            ' way back.
            Dim Current As New cls_osn_TVRTKA_Item
            'Fill in the Object - for passing into the function
            With curROW
                Current.ID = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("tv_id_pk").Value)
                Current.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_ime").Value)
                Current.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_adresa").Value)
                Current.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_mjesto").Value)
                Current.MB = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_maticni_broj").Value)
                Current.OIB = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_oib").Value)
                Current.IBAN = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_iban").Value)
                Current.Tel = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_tel").Value)
                Current.Adresa_Broj = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_adresa_broj").Value)
                Current.EMail = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_email").Value)
                Current.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_kontakt_osoba").Value)
                Current.Mjesto_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_mjesto_postanski_broj").Value)

                Current.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_sifra").Value)
                Current.BrDanaOdgode = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("tv_odgoda_placanja").Value)

                Current.StopLista = mod_convert_data_DB_To_APP_Get_BOOLEAN(.Cells("tv_stop_tvrtka").Value)

                Current.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_note").Value)
                Current.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(.Cells("tv_time_inserted").Value)
                Current.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_state").Value)

                Current.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_porezni_broj").Value)

            End With

            'POZIV NOVE FORME
            Dim frmItem As New frm_Osnovno_TVRTKE_Item
            frmItem.DisplayData(Current, Enum_DialogMode.VIEW_EDIT)
            frmItem.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            ' Only an OK result writes back; any other result leaves the row untouched.
            If frmItem.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim NewCurrent As cls_osn_TVRTKA_Item = frmItem.VarCurrentCompany
                With curROW
                    .Cells("tv_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(NewCurrent.ID)
                    .Cells("tv_ime").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.Naziv)
                    .Cells("tv_adresa").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.Adresa)
                    .Cells("tv_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.Mjesto)
                    .Cells("tv_maticni_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.MB)
                    .Cells("tv_oib").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.OIB)
                    .Cells("tv_iban").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.IBAN)
                    .Cells("tv_tel").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.Tel)
                    .Cells("tv_adresa_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.Adresa_Broj)
                    .Cells("tv_email").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.EMail)
                    .Cells("tv_kontakt_osoba").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.KontaktOsoba)
                    .Cells("tv_mjesto_postanski_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.Mjesto_PostanskiBroj)

                    .Cells("tv_sifra").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.Sifra)
                    .Cells("tv_odgoda_placanja").Value = mod_convert_data_APP_To_DB_Get_INTEGER(NewCurrent.BrDanaOdgode)

                    .Cells("tv_stop_tvrtka").Value = NewCurrent.StopLista

                    .Cells("tv_note").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.Zabiljeska)
                    .Cells("tv_time_inserted").Value = mod_convert_data_APP_To_DB_Get_DATE(NewCurrent.VrijemeUnosa)
                    .Cells("tv_state").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.Drzava)

                    .Cells("tv_porezni_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(NewCurrent.PorezniBroj)

                End With
                'SNIMI PROMJENE U GRID
                Me.UltraGrid_Main.UpdateData()
                'Pronadji promjenjeni RED
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "tv_id_pk", NewCurrent.ID)
                ' UpdateData commits the cell edits to the bound view, and the row is then
                ' selected again by id. A changed name or sort column can move the row, so the
                ' kept row object is scrolled into view before the colours are reapplied.
                Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(curROW)

                RedisplayGridBasedOnStopListaValues()
            End If
        Catch ex As Exception
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMessage As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            frmMessage.ShowDialog()
            mod_log_ErrorFileWrite("8652710020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same 19-column copy as the edit method, but the form opens read-only and nothing is written
    ''' back, so there is no check of the dialog's result. It returns with no action when no row is
    ''' active.
    ''' </summary>
    Public Sub StartOption_TVRTKE_PREGLED_PODATAKA()
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim curROW As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow
            Dim Current As New cls_osn_TVRTKA_Item
            'Fill in the Object - for passing into the function
            With curROW
                Current.ID = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("tv_id_pk").Value)
                Current.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_ime").Value)
                Current.Adresa = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_adresa").Value)
                Current.Mjesto = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_mjesto").Value)
                Current.MB = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_maticni_broj").Value)
                Current.OIB = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_oib").Value)
                Current.IBAN = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_iban").Value)
                Current.Tel = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_tel").Value)
                Current.Adresa_Broj = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_adresa_broj").Value)
                Current.EMail = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_email").Value)
                Current.KontaktOsoba = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_kontakt_osoba").Value)
                Current.Mjesto_PostanskiBroj = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_mjesto_postanski_broj").Value)
                Current.Sifra = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_sifra").Value)
                Current.BrDanaOdgode = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("tv_odgoda_placanja").Value)
                Current.StopLista = mod_convert_data_DB_To_APP_Get_BOOLEAN(.Cells("tv_stop_tvrtka").Value)
                Current.Zabiljeska = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_note").Value)
                Current.VrijemeUnosa = mod_convert_data_DB_To_APP_Get_DATE(.Cells("tv_time_inserted").Value)
                Current.Drzava = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_state").Value)
                Current.PorezniBroj = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("tv_porezni_broj").Value)

            End With
            'POZIV NOVE FORME
            Dim frmItem As New frm_Osnovno_TVRTKE_Item
            ' Read-only mode; the returned company object is never read.
            frmItem.DisplayData(Current, Enum_DialogMode.VIEW_READONLY)
            frmItem.ShowDialog()
        Catch ex As Exception
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMessage As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            frmMessage.ShowDialog()
            mod_log_ErrorFileWrite("8652710021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the active company only when the database reports nothing that still refers to it.
    ''' Otherwise an error form lists what blocks the delete. A delete first asks for confirmation,
    ''' then removes the record from the database and from the grid.
    ''' </summary>
    Public Sub StartOption_TVRTKE_BRISI()
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim curROW As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow
            Dim IDToDelete As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(curROW.Cells("tv_id_pk").Value)
            Dim Name4Delete As String = mod_convert_data_DB_To_APP_Get_TEXT(curROW.Cells("tv_ime").Value)
            ' The id, name and row index are taken before anything is removed, because the row
            ' object is gone after the delete.
            Dim IndexToDelete As Integer = Me.UltraGrid_Main.ActiveRow.Index

            'BLOK KOJI PITA MESSAGEBOXOM SIGURNI STE DA ZELITE OBRISATI?
            'DELETE BUTTON HAS BEEN CLICKED
            Dim dtsDeleteMe As DataSet = var_DatabaseObject.DBase_DeleteInfo_TVRTKE(IDToDelete)

            ' The info DataSet is expected to hold at least two tables. A row in either one blocks
            ' the delete, and the whole DataSet is passed on to the error form.
            If dtsDeleteMe.Tables(0).Rows.Count <> 0 Or dtsDeleteMe.Tables(1).Rows.Count <> 0 Then
                Dim frmDeleteError As New frm_Osn_DELETE_Error
                frmDeleteError.DisplayData(Name4Delete, Enum_Form_Data_DeleteError.TVRTKE, dtsDeleteMe)
                frmDeleteError.ShowDialog()
            Else
                ' Only when nothing blocks the delete does the user get the question; only OK goes
                ' on to remove the record.
                Dim frmMessage As New frm_Pub_MESSAGEBOX(str_frmTVRTKElist_AskDelete, Enum_MessageBox.MSG_QUESTION)
                frmMessage.ShowDialog()

                If frmMessage.DialogResult = Windows.Forms.DialogResult.OK Then
                    'USER SELECTED "COMMIT DELETE"
                    Me.Refresh()
                    Application.DoEvents()
                    'DELETE row from Database

                    var_DatabaseObject.DBase_Delete_TVRTKE(IDToDelete)
                    'DELETE row from Array
                    curROW.Delete(False)
                    ' The database delete runs before the grid row is removed, so a database
                    ' failure jumps to the catch and leaves the grid row in place. Delete(False)
                    ' removes the row without the grid's own prompt. Selecting by the old index
                    ' then puts the selection on the row that moved into its place.
                    mod_ultra_grid_SelectRow(Me.UltraGrid_Main, IndexToDelete)
                    Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_TVRTKE & " " & Me.UltraGrid_Main.Rows.Count
                    RedisplayGridBasedOnStopListaValues()
                End If
            End If
        Catch ex As Exception
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMessage As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            frmMessage.ShowDialog()
            mod_log_ErrorFileWrite("8652710022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the contact persons for the active company by its id and opens the persons form with
    ''' the id, the name and the loaded table. It returns with no action when no row is active.
    ''' </summary>
    Public Sub StartOption_TVRTKE_NARUCITELJI()
        Try
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim curROW As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow
            Dim ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(curROW.Cells("tv_id_pk").Value)
            Dim NAZIV As String = mod_convert_data_DB_To_APP_Get_TEXT(curROW.Cells("tv_ime").Value)
            ' The persons are fetched fresh from the database each time; nothing about them is
            ' kept on this form.
            Dim PersonsList As cls_osn_OSOBA_List = var_DatabaseObject.DBase_Get_NARUCITELJI_LISTA(ID)
            Dim frm As New frm_Osnovno_TVRTKE_NARUCITELJI_Item
            frm.SetData(ID, NAZIV, PersonsList.Lista_DTable)
            frm.ShowDialog()
        Catch ex As Exception
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMessage As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            frmMessage.ShowDialog()
            mod_log_ErrorFileWrite("8652710023" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "START TISAK . . ."

    ''' <summary>
    ''' Asks for an output type and runs it: 1 POS printer, 2 A4, 3 PDF, 4 Excel, 5 email. Any other
    ''' index, such as when the picker is closed without a choice, does nothing. Every option passes
    ''' the current list object, including its view's sort and filter.
    ''' </summary>
    Public Sub StartOption_TVRTKE_TISAK()
        Try
            Dim frm_Pis As New frm_Pub_PRINT_SELECT
            frm_Pis.ShowDialog()
            Me.Refresh()
            Application.DoEvents()
            ' The selected index is read after the repaint, whatever the picker's DialogResult
            ' was.
            Select Case frm_Pis.v_Selected_Index
                Case 1
                    'REPORT_PRINT_POS
                    StartOption_TVRTKE_PRINT_POS()
                Case 2
                    'REPORT_PRINT - A4
                    StartOption_TVRTKE_PRINT_A4()
                Case 3
                    'PDF FILE CREATE
                    StartOption_TVRTKE_CREATE_PDF()
                Case 4
                    'EXCEL FILE CREATE
                    StartOption_TVRTKE_CREATE_EXCEL()
                Case 5
                    'EMAIL SEND REPORT
                    StartOption_TVRTKE_EMAIL_SEND()
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the list on the configured POS printer through the POS print form.
    ''' </summary>
    Public Sub StartOption_TVRTKE_PRINT_POS()
        Try
            'Call the print 
            Dim frmPostPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            ' The list object and the company-list print index are handed over together; the
            ' numbers passed to the form's constructor are used as they stand.
            frmPostPrint.SetPrintObjectAndIndex(Var_CurrentList_Obj, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_TVRTKI)
            frmPostPrint.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the A4 print form with the same list object and company-list print index as the POS
    ''' print.
    ''' </summary>
    Public Sub StartOption_TVRTKE_PRINT_A4()
        Try
            Dim frmPrintSelectOption As New frm_Pub_PRINT_A4
            frmPrintSelectOption.StartPrint_A4_SetData(Var_CurrentList_Obj, Enum_PrintIndex.PRINT_OSNOVNO_LISTA_TVRTKI)
            frmPrintSelectOption.ShowDialog()
        Catch ex As Exception
            mod_log_ErrorFileWrite("8652710026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a file name from two fiscal configuration values, trimmed and joined with "_",
    ''' followed by a space and the report title, then creates the PDF from the list.
    ''' </summary>
    Public Sub StartOption_TVRTKE_CREATE_PDF()
        Try

            ' For example, trimmed values "P1" and "K2" give "P1_K2 " followed by the report
            ' title. The Excel and email methods build the same name.
            Dim strNazivdat As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_TVRTKE

            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_TVRTKI, strNazivdat, Var_CurrentList_Obj)

        Catch ex As Exception
            ' These three export methods show the raw exception message, not the
            ' database-translated text used by the data actions.
            Dim Mssg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Mssg.ShowDialog()
            mod_log_ErrorFileWrite("8652710027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Creates an Excel file under the same name built for the PDF. It also passes the grid, unlike
    ''' the PDF and email calls.
    ''' </summary>
    Public Sub StartOption_TVRTKE_CREATE_EXCEL()
        Try

            Dim strNazivdat As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_TVRTKE
            ' The grid goes along with the list object and the print index, so the Excel helper
            ' has the grid as well as the data.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_TVRTKI, strNazivdat, Var_CurrentList_Obj, Me.UltraGrid_Main)
        Catch ex As Exception
            Dim Mssg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Mssg.ShowDialog()
            mod_log_ErrorFileWrite("8652710028" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the company list by email under the same built name, passing the list object and the
    ''' company-list print index as the PDF export does.
    ''' </summary>
    Public Sub StartOption_TVRTKE_EMAIL_SEND()
        Try

            Dim strNazivdat As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_TVRTKE
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_OSNOVNO_LISTA_TVRTKI, strNazivdat, Var_CurrentList_Obj)

        Catch ex As Exception
            Dim Mssg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            Mssg.ShowDialog()
            mod_log_ErrorFileWrite("8652710029" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


End Class
