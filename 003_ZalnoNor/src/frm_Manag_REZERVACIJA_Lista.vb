' Shows a list of reservations in a grid and lets the user re-sort it, view or edit the selected
' reservation, and delete it, using either on-screen buttons or function keys. The caller passes a
' list object to SetData, which binds the grid to that object's DataView, applies the default sort
' and activates the last row. The sort picker, the edit dialog and the delete flow all work
' through this shared object and the grid's active row. SetData must run before sorting, since the
' list object is held only after that call. Most methods catch any exception and log it with their
' own numeric code, so failures do not propagate to the caller.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.Misc

Public Class frm_Manag_REZERVACIJA_Lista

    ''' <summary>
    ''' List object received by SetData; its DataView feeds the grid, and its SortBy_Index and
    ''' SortBy_Description are read and written by the sort methods.
    ''' </summary>
    Dim Current_ResDTable_Obj As cls_man_REZERVACIJA_Lista

#Region "   1. CREATE   "
    Public Sub New()

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Styling runs right after InitializeComponent because it sets properties on the
            ' controls that call creates.
            Call Display_GUI()

            'Set language
            SetAllStaticStrings()


            'Settings for all forms
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                ' When the config flag is set the form keeps a fixed border; otherwise it is
                ' borderless.
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

            'End Settings for all forms

        Catch ex As Exception
            ' The exception is only logged, so the constructor still returns a usable form even if
            ' styling or texts failed part way.
            Call mod_log_ErrorFileWrite("5996000" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' BeginUpdate/EndUpdate suppress grid repainting while pending messages are flushed and the
    ''' first row is activated; if SetData ran before the form was shown, this moves the active row
    ''' from the last row SetData chose to the first.
    ''' </summary>
    Private Sub frm_rezervation_list_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            UltraGrid_Main.BeginUpdate()
            Application.DoEvents()

            'Init Prikaz 
            UltraGrid_Main.PerformAction(UltraGridAction.FirstRowInGrid)

            UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_rezervation_list_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try

            ' Function keys trigger the same StartOption methods as the bottom buttons, so
            ' keyboard and touch paths stay identical.
            Select Case e.KeyCode

                Case Keys.F2
                    Call StartOption_REDOSLIJED()

                Case Keys.F6
                    Call StartOption_IZMJENA()

                Case Keys.F8
                    Call StartOption_BRISI()

                Case Keys.Enter
                    Call StartOption_DETALJI()

                Case Keys.F10
                    ' F10 and F11 open the shared calculator and calendar forms modally; control
                    ' returns here only when they close.
                    Call memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    Call memFrm_Calendar.ShowDialog()

                Case Keys.Escape
                    ' Setting DialogResult on a modally shown form closes it with Cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "   2. PROPERTIES    "
#End Region

#Region "   3. FUNCTIONS    "
    ''' <summary>
    ''' Loads the language texts for the title, the F-key legend and the button captions.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try

            'TITLE
            Me.Text = frm_rezervation_list_Lbl_Main_Reservation_ALL

            'Start values for labels
            Me.lbl_main.Text = ""
            ' These labels stay blank until SetData fills the date and the sort description.
            Me.lbl_nadnevak.Text = ""
            Me.lbl_SortByDescription.Text = ""

            'FUNCTION KEYS
            Me.lab_F_options.Text = frm_rezervation_list_Fopt

            ' Captions for the bottom buttons, used when the touch layout makes them visible.
            Me.UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            Me.UltraButton_Detalji.Text = str_Btn_DETALJI_REZERVACIJE
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA_REZERVACIJE
            Me.UltraButton_Brisi.Text = str_Btn_BRISANJE_REZERVACIJE


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996003" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Reads the primary key from the active row and loads a fresh item from the database by that
    ''' ID instead of rebuilding it from the grid cells. Returns Nothing when no row is active or
    ''' when anything throws, so every caller must check for Nothing.
    ''' </summary>
    Public Function GetSelectedResevationObject() As cls_man_REZERVACIJA_Item
        Try

            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                Dim ActiveRow As UltraGridRow = Me.UltraGrid_Main.ActiveRow
                ' The helper converts the raw cell value to an Integer before it is used as the
                ' lookup key.
                Dim ID_PK As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("rzz_id_pk").Value)
                Dim NewFrm_Item As cls_man_REZERVACIJA_Item = var_DatabaseObject.DBase_Management_Get_RESERVATION_BY_ID(ID_PK)
                Return NewFrm_Item

            Else
                Return Nothing
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996004" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stores the list object, sets the header and date labels, binds the grid, applies the default
    ''' sort, writes the row count into the grid caption and activates the last row.
    ''' </summary>
    Public Sub SetData(InObj As cls_man_REZERVACIJA_Lista)
        Try

            Current_ResDTable_Obj = InObj

            'STEP 1: Titlebar of form

            Select Case Current_ResDTable_Obj.enum_FrmResView
                ' The view enum picks the header text; a value matching none of the three cases
                ' leaves the label blank as set by SetAllStaticStrings.
                Case Enum_Reservacije_List_View.SVE
                    Me.lbl_main.Text = frm_rezervation_list_Lbl_Main_Reservation_ALL
                Case Enum_Reservacije_List_View.PREUZETE
                    Me.lbl_main.Text = frm_rezervation_list_Lbl_Main_Reservation_CHECKED
                Case Enum_Reservacije_List_View.OTVORENE
                    Me.lbl_main.Text = frm_rezervation_list_Lbl_Main_Reservation_UNCHECKED
            End Select

            ' Year 1 is the default DateTime value, so a Nadnevak left unset switches the label to
            ' period mode showing START and END, each formatted as dd.MM.yyyy.
            If Current_ResDTable_Obj.Nadnevak.Year <> 1 Then
                Me.lbl_nadnevak.Text = str_PT_NADNEVAK & " " & InObj.Nadnevak.ToString("dd.MM.yyyy")
            Else
                Me.lbl_nadnevak.Text = str_PT_PERIOD & " " & InObj.Nadnevak_START.ToString("dd.MM.yyyy") & " - " & InObj.Nadnevak_END.ToString("dd.MM.yyyy")
            End If


            'STEP 2: Set data to DATAVIEW
            Me.UltraGrid_Main.DataSource = Current_ResDTable_Obj.Reservation_DView

            ' The index is reset to 1 on every call, overriding any value the list object already
            ' carried, so a fresh list always starts sorted by reservation time.
            Current_ResDTable_Obj.SortBy_Index = 1 'default index
            Call Apply_SortByCurrentIndex()

            'STEP 3: Grid Caption text
            Me.UltraGrid_Main.Text = frm_rezervation_list_GridCaption & ":  " & Me.UltraGrid_Main.Rows.Count

            'STEP 5: Active LAST ROW 

            If Me.UltraGrid_Main.Rows.Count <> 0 Then
                ' Activating the row fires AfterRowActivate, which also selects it; the count
                ' check avoids indexing an empty grid.
                Me.UltraGrid_Main.Rows(Me.UltraGrid_Main.Rows.Count - 1).Activated = True
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'NEW_NOV
    Public Function GetDatatable_REDOSLIJED() As DataTable

        ' Builds the option table for the sort picker. The SortIndex values 1 to 5 must match the
        ' Case numbers in Apply_SortByCurrentIndex, because StartOption_REDOSLIJED copies the
        ' chosen row's SortIndex straight into SortBy_Index.
        Dim RETURN_DTable As New DataTable
        RETURN_DTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        RETURN_DTable.Columns.Add("SortByName", Type.GetType("System.String"))

        RETURN_DTable.Rows.Add(New Object() {1, str_SortBy_VRIJEME_REZERVACIJE})
        RETURN_DTable.Rows.Add(New Object() {2, str_SortBy_VRIJEME_KREIRANJA})
        RETURN_DTable.Rows.Add(New Object() {3, str_SortBy_KONOBARI})
        RETURN_DTable.Rows.Add(New Object() {4, str_SortBy_STOL})
        RETURN_DTable.Rows.Add(New Object() {5, str_SortBy_UKUPNA_VRIJEDNOST})

        Return RETURN_DTable
    End Function
    ''' <summary>
    ''' Maps SortBy_Index to a DataView sort column, stores the matching description on the list
    ''' object and shows it in the label. No direction is given, so every sort is ascending. An
    ''' index outside 1 to 5 matches no case and leaves the previous sort and label untouched.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            'New_Sort

            'Izvlaci SortBy vrijednost posto se ona nalazi na Parent DataTable / parent Bind Obj.

            Select Case Current_ResDTable_Obj.SortBy_Index
                Case 1
                    ' Setting Sort on the bound DataView reorders the grid rows directly; no
                    ' rebinding is needed.
                    Current_ResDTable_Obj.Reservation_DView.Sort = "rzz_date_time"
                    Current_ResDTable_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRIJEME_REZERVACIJE
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRIJEME_REZERVACIJE
                Case 2
                    Current_ResDTable_Obj.Reservation_DView.Sort = "rzz_date_creation"
                    Current_ResDTable_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRIJEME_KREIRANJA
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRIJEME_KREIRANJA
                Case 3
                    Current_ResDTable_Obj.Reservation_DView.Sort = "kn_name"
                    Current_ResDTable_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_KONOBARI
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_KONOBARI
                Case 4
                    Current_ResDTable_Obj.Reservation_DView.Sort = "st_name"
                    Current_ResDTable_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_STOL
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_STOL
                Case 5
                    Current_ResDTable_Obj.Reservation_DView.Sort = "rzz_ukupno"
                    Current_ResDTable_Obj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_UKUPNA_VRIJEDNOST
                    Me.lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_UKUPNA_VRIJEDNOST
            End Select


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996022" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "   4. GUI    "
    ''' <summary>
    ''' Applies the skin colours and control styles. For the PC program type it hides the navigation
    ''' and bottom button panels, lets the grid fill the form and shows the F-key legend; any other
    ''' type shows the buttons and hides the legend.
    ''' </summary>
    Private Sub Display_GUI()
        Try

            'Set COLORS
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Set headline properties
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            ' The date label reuses the count-label style.
            SET_GUI_FORMS_LABEL_COUNT(Me.lbl_nadnevak)

            'Set Red Header Item Description
            SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_SortByDescription)


            'Set F options properties
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options)

            'Set ultra grid 1 properties
            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            'Set All Ultra Buttons 
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Detalji)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False
                ' Fill docking lets the grid take the space freed by the two hidden panels.
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_Detalji.Visible = False
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Brisi.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options.Visible = True
            Else
                ' Both branches set every button's visibility explicitly, so the outcome does not
                ' depend on designer defaults.
                Me.UltraButton_Redoslijed.Visible = True
                Me.UltraButton_Detalji.Visible = True
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Brisi.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = False
            End If


        Catch ex As Exception

            Call mod_log_ErrorFileWrite("5996006" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "   5. EVENTS    "
    ''' <summary>
    ''' Splits the panel height among four stacked buttons with a fixed gap between them. Example:
    ''' height 400 and gap 10 give (400 - 30) / 4 = 92.5, which CInt rounds to even, 92; the tops
    ''' are 0, 102, 204 and 306.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try

            Dim BroBotuna As Integer = 4
            Dim PanelVisine As Integer = Me.Panel_Buttons_UpDown.Height
            ' The division yields a Double, so CInt rounding can leave a few pixels unused or
            ' overflow slightly; the last button absorbs the difference.
            Dim VisinaBotuna As Integer = CInt((PanelVisine - ((BroBotuna - 1) * var_RazmakIzmedjuBotuna)) / BroBotuna)

            Me.UltraButton_page_up.Height = VisinaBotuna
            Me.UltraButton_up.Height = VisinaBotuna
            Me.UltraButton_down.Height = VisinaBotuna
            Me.UltraButton_page_down.Height = VisinaBotuna

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, VisinaBotuna + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * VisinaBotuna + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * VisinaBotuna + 3 * var_RazmakIzmedjuBotuna)
            ' Stretching the last button to the panel bottom absorbs the rounding; in the example
            ' it becomes 400 - 306 = 94 high.
            Me.UltraButton_page_down.Height = PanelVisine - Me.UltraButton_page_down.Location.Y


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Same split across the panel width for five buttons. Example: width 600 and gap 10 give (600
    ''' - 40) / 5 = 112, with left edges 0, 122, 244, 366 and 488.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try

            Dim BroBotuna As Integer = 5
            Dim PanelSirine As Integer = Me.Panel_Bottom_Buttons.Width
            Dim SirinaBotuna As Integer = CInt((PanelSirine - ((BroBotuna - 1) * var_RazmakIzmedjuBotuna)) / BroBotuna)

            Me.UltraButton_Redoslijed.Width = SirinaBotuna
            Me.UltraButton_Detalji.Width = SirinaBotuna
            Me.UltraButton_Izmjena.Width = SirinaBotuna
            Me.UltraButton_Brisi.Width = SirinaBotuna
            Me.UltraButton_Cancel.Width = SirinaBotuna

            ' The on-screen order is Redoslijed, Izmjena, Brisi, Detalji, Cancel, which differs
            ' from the order the widths are set in.
            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Izmjena.Location = New Point(1 * SirinaBotuna + 1 * var_RazmakIzmedjuBotuna, Me.UltraButton_Izmjena.Location.Y)
            Me.UltraButton_Brisi.Location = New Point(2 * SirinaBotuna + 2 * var_RazmakIzmedjuBotuna, Me.UltraButton_Brisi.Location.Y)
            Me.UltraButton_Detalji.Location = New Point(3 * SirinaBotuna + 3 * var_RazmakIzmedjuBotuna, Me.UltraButton_Detalji.Location.Y)
            Me.UltraButton_Cancel.Location = New Point(4 * SirinaBotuna + 4 * var_RazmakIzmedjuBotuna, Me.UltraButton_Cancel.Location.Y)
            ' Cancel is widened to the right edge to take any rounding remainder; in the example
            ' 600 - 488 = 112.
            Me.UltraButton_Cancel.Width = PanelSirine - Me.UltraButton_Cancel.Location.X


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selecting the newly active row keeps the highlight in step with keyboard, button and
    ''' programmatic navigation.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Hides every column and makes it read-only, then reveals nine columns with caption, format,
    ''' width, alignment and position 0 to 8. Unlisted columns such as the IDs stay in the data but
    ''' are never shown.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            'Set Height of Header Columns
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            ' Two header lines make room for the two-part captions joined with vbNewLine below.
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzz_date_time", str_GridHeader_VRIJEME_REZERVACIJE_1 & vbNewLine & str_GridHeader_VRIJEME_REZERVACIJE_2, "dd.MM.yyyy HH:mm", 100, HAlign.Left, HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzz_date_creation", str_GridHeader_VRIJEME_KREIRANJA_1 & vbNewLine & str_GridHeader_VRIJEME_KREIRANJA_2, "dd.MM.yyyy HH:mm", 100, HAlign.Left, HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "kn_name", str_GridHeader_KONOBAR, "", 120, HAlign.Left, HAlign.Left, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "st_name", str_GridHeader_STOL, "", 50, HAlign.Left, HAlign.Left, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzz_person_name", str_GridHeader_OSOBA, "", 110, HAlign.Right, HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzz_person_mob", str_GridHeader_KONTAKT_MOBITEL_1 & vbNewLine & str_GridHeader_KONTAKT_MOBITEL_2, "", 90, HAlign.Right, HAlign.Right, 5)
            ' N2 shows the total with two decimal places.
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzz_ukupno", str_GridHeader_UKUPNO, "N2", 70, HAlign.Right, HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzz_description", str_GridHeader_OPIS, "", 150, HAlign.Right, HAlign.Right, 7)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "rzz_check_in_str", str_GridHeader_PRIJ, "", 50, HAlign.Right, HAlign.Right, 8)



        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996021" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The four navigation buttons share this handler and pass the clicked button's Name, so the
    ''' control names are part of what the helper receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_up.Click
        Try
            Call mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, CType(sender, UltraButton).Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches on the button's Name string; renaming a button in the designer would make its
    ''' case silently stop matching.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Brisi.Click, UltraButton_Cancel.Click, UltraButton_Detalji.Click, UltraButton_Izmjena.Click, UltraButton_Redoslijed.Click
        Try
            Dim Current_ButtonPressed As UltraButton = CType(sender, UltraButton)

            Select Case Current_ButtonPressed.Name

                ' Each action is the same method the corresponding function key calls.
                Case "UltraButton_Redoslijed" : Call StartOption_REDOSLIJED()
                Case "UltraButton_Izmjena" : Call StartOption_IZMJENA()
                Case "UltraButton_Detalji" : Call StartOption_DETALJI()
                Case "UltraButton_Brisi" : Call StartOption_BRISI()
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sort picker with the option table. Only an OK result changes the sort: the picked
    ''' row's SortIndex becomes the new index and is applied to the DataView at once.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try

            Dim dlg_SORT As New frm_Pub_LIST_SELECT_SORTBY
            dlg_SORT.SetData(Me.GetDatatable_REDOSLIJED)
            dlg_SORT.ShowDialog()

            ' Repaint and flush messages so the area under the closed dialog is redrawn before the
            ' grid is reordered.
            Me.Refresh() : Application.DoEvents()
            If dlg_SORT.DialogResult = Windows.Forms.DialogResult.OK Then
                Current_ResDTable_Obj.SortBy_Index = dlg_SORT.sel_SortByRow.Cells("SortIndex").Value
                Call Apply_SortByCurrentIndex()
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996016" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the selected reservation and shows it in the item form in read-only mode; with no
    ''' active row nothing opens.
    ''' </summary>
    Public Sub StartOption_DETALJI()
        Try

            Dim Selected_Obj As cls_man_REZERVACIJA_Item = GetSelectedResevationObject()
            If Selected_Obj IsNot Nothing Then
                Dim dlg_DETALJI As New frm_Manag_REZERVACIJA_Item(Enum_DialogMode.VIEW_READONLY)
                dlg_DETALJI.SetData(Selected_Obj)
                dlg_DETALJI.ShowDialog()
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996017" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' After a confirmation prompt, opens the selected reservation in edit mode. On OK it copies
    ''' every field of the dialog's Current_Obj into the active row's cells, so the grid shows the
    ''' change without a reload. This method itself writes nothing to the database.
    ''' </summary>
    Public Sub StartOption_IZMJENA()
        Try


            Dim Selected_Obj As cls_man_REZERVACIJA_Item = GetSelectedResevationObject()
            If Selected_Obj IsNot Nothing Then
                Dim dlgMessage As New frm_Pub_MESSAGEBOX(frm_rezervation_list_Edit_Ask, Enum_MessageBox.MSG_QUESTION)
                dlgMessage.ShowDialog()
                ' Any answer other than OK stops before the edit form opens.
                If dlgMessage.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                'OPEN ITEM GUI IN EDIT MODE 
                Me.Refresh() : Application.DoEvents()

                Dim dlg_DETALJI_Edit As New frm_Manag_REZERVACIJA_Item(Enum_DialogMode.VIEW_EDIT)
                dlg_DETALJI_Edit.SetData(Selected_Obj)
                dlg_DETALJI_Edit.ShowDialog()
                Me.Refresh() : Application.DoEvents()

                If dlg_DETALJI_Edit.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The edited item is read from the dialog after it closes; the active row is
                    ' still the one the item came from, because the modal dialog kept this form
                    ' from changing it.
                    Dim UpdatedObj As cls_man_REZERVACIJA_Item = dlg_DETALJI_Edit.Current_Obj

                    'Update Grid items ACTIVE ROW
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_id_pk").Value = UpdatedObj.ID
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_kn_id_fk").Value = UpdatedObj.Konobar_ID
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_st_id_fk").Value = UpdatedObj.Stol_ID
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_date").Value = UpdatedObj.NadnevakRezervacije
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_date_time").Value = UpdatedObj.VrijemeRezervacije
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_date_creation").Value = UpdatedObj.VrijemeUnosa
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_ukupno").Value = UpdatedObj.Ukupno
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_description").Value = UpdatedObj.Description
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_person_name").Value = UpdatedObj.Person_Name
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_person_mob").Value = UpdatedObj.Person_Mobile
                    Me.UltraGrid_Main.ActiveRow.Cells("rzz_check_in").Value = UpdatedObj.Check_In

                    Me.UltraGrid_Main.ActiveRow.Cells("kn_name").Value = UpdatedObj.Konobar_Name
                    ' Columns with no counterpart on the item get fixed placeholders: empty
                    ' strings, and -1 for ts_id_fk.
                    Me.UltraGrid_Main.ActiveRow.Cells("kn_oib").Value = "" 'GARBAGE
                    Me.UltraGrid_Main.ActiveRow.Cells("kn_sifra").Value = UpdatedObj.Konobar_Sifra
                    Me.UltraGrid_Main.ActiveRow.Cells("st_name").Value = UpdatedObj.Stol_Number
                    Me.UltraGrid_Main.ActiveRow.Cells("st_description").Value = "" 'GARBAGE
                    Me.UltraGrid_Main.ActiveRow.Cells("ts_id_fk").Value = -1 'DEFAULT GARBAGE


                    ' rzz_check_in_str is the visible column, so it is rebuilt from the Boolean as
                    ' the localized yes or no text.
                    If UpdatedObj.Check_In Then
                        Me.UltraGrid_Main.ActiveRow.Cells("rzz_check_in_str").Value = str_DA
                    Else
                        Me.UltraGrid_Main.ActiveRow.Cells("rzz_check_in_str").Value = str_NE
                    End If

                End If

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("5996018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the active reservation after confirmation. The row index and ID are captured before
    ''' the prompt, the database record is deleted first and the data row second, so a database
    ''' failure jumps to the Catch with the row still in the grid.
    ''' </summary>
    Public Sub StartOption_BRISI()
        Try

            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                Dim ActiveRow As UltraGridRow = Me.UltraGrid_Main.ActiveRow
                ' The index is kept so that after deletion the row now at that position can be
                ' activated.
                Dim CurrentIndex As Integer = ActiveRow.Index()
                Dim ID_PK As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(Me.UltraGrid_Main.ActiveRow.Cells("rzz_id_pk").Value)

                Dim dlgAsk As New frm_Pub_MESSAGEBOX(frm_rezervation_list_Delete_Ask, Enum_MessageBox.MSG_QUESTION)
                dlgAsk.ShowDialog()
                If dlgAsk.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                ' Repaint after the prompt closes, before the database call.
                Me.Refresh() : Application.DoEvents()


                'DELETE IN DATABASE
                var_DatabaseObject.DBase_Management_Delete_RESERVATION(ID_PK)

                'DELETE IN DATATABLE
                ActiveRow.Delete(False)

                'Activiraj index potrgunutog elementa 
                Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, CurrentIndex)
                ' The caption count is recomputed after the deletion so it matches the remaining
                ' rows.
                Me.UltraGrid_Main.Text = frm_rezervation_list_GridCaption & ":  " & Me.UltraGrid_Main.Rows.Count
            End If

        Catch ex As Exception

            ' Any exception in the delete flow is converted to a database error text and shown to
            ' the user before being logged.
            Dim sMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim dlgError As New frm_Pub_MESSAGEBOX(sMsg, Enum_MessageBox.MSG_ERROR)
            dlgError.ShowDialog()

            Call mod_log_ErrorFileWrite("5996019" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
