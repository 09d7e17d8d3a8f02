''' <summary>
''' Shows the bill records of one period in a grid and lets the user re-sort them, cycle through
''' column layouts, open a record's details and enter its Fisk_fis_paragon_broj value, which is
''' saved through var_DatabaseObject. Callers pass the period object through SetData before showing
''' the form. SetData binds the grid to the object's DataView, shows the total and applies sort
''' index 1. Load then fills the texts, which need the period dates, and moves to the first row.
''' Every action can be reached by an F-key in KeyDown or by a touch button, and both routes call
''' the same StartOption methods. The sort state lives in VarCurObj.SortBy_Index and the layout
''' state in enum_RacuniListView.
''' </summary>
Public Class frm_Manag_RACUN_Paragon_Broj
    ''' <summary>
    ''' Period object handed in by SetData. SetAllStaticStrings, Apply_SortByCurrentIndex and
    ''' StartOption_REDOSLIJED all read it, so each throws and logs until SetData has run.
    ''' SortBy_Index and SortBy_Description are written onto this object, so the caller's object
    ''' keeps the last chosen sort.
    ''' </summary>
    Private VarCurObj As cls_preg_Racuni_PERIOD
    ''' <summary>
    ''' Holds the layout that the next StartOption_PRIKAZ call applies, not the layout currently
    ''' shown.
    ''' </summary>
    Private enum_RacuniListView As Enum_Racuni_View_Index

    ''' <summary>
    ''' Display_GUI must run after InitializeComponent because it styles the designer-created
    ''' controls and hides some of them. No period data exists yet, so only appearance and
    ''' licence-based visibility are set here.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()

            Display_GUI()


            ' The border style follows the configuration flag. None removes the title bar and the
            ' sizing border.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If


            ' Add any initialization after the InitializeComponent() call.

        Catch ex As Exception
            mod_log_ErrorFileWrite("25808000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Expects SetData to have run already, because SetAllStaticStrings reads the period dates from
    ''' VarCurObj. Otherwise that line throws and is logged, so the form title and main description
    ''' get set but the later labels do not. The FirstRowInGrid action replaces the last-row
    ''' activation that SetData made.
    ''' </summary>
    Private Sub frm_manag_fiskal_unos_paragon_racuna_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()

            UltraGrid_Main.BeginUpdate()
            Application.DoEvents()

            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInGrid)
            UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            mod_log_ErrorFileWrite("25808001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The keys mirror the touch buttons (F2 sort, F4 paragon number, F9 layout, Enter details) and
    ''' call the same StartOption methods as UltraButton_All_Click, so PC and touch use behave
    ''' alike.
    ''' </summary>
    Private Sub frm_manag_fiskal_unos_paragon_racuna_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    Call StartOption_REDOSLIJED()

                Case Keys.F4
                    Call StartOption_UNOS_PARAGON_BROJA()

                Case Keys.F9
                    Call StartOption_PRIKAZ()

                Case Keys.Enter
                    Call StartOption_DETALJI_RACUNA()

                Case Keys.F10
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()

                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller.
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("25808002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The date label is built from VarCurObj's start and end days in dd.MM.yyyy form, inside
    ''' parentheses and separated by " - ".
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmManagFiskParag_MainString

            lbl_main_description.Text = frmManagFiskParag_MainString
            lbl_rest_description.Text = "( " & VarCurObj.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
            lbl_Stat3.Text = str_PT_UKUPNO

            lab_F_options_1.Text = frmManagFiskParag_Fopt_1
            lab_F_options_2.Text = frmManagFiskParag_Fopt_2

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_UnosParagonBroja.Text = str_Btn_UNOS_PARAGON_BROJA_RACUNA
            UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            UltraButton_PregledSadrzaja.Text = str_Btn_DETALJI_RACUNA

        Catch ex As Exception
            mod_log_ErrorFileWrite("25808003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' SET DATA
    Public Sub SetData(ByVal InObj As cls_preg_Racuni_PERIOD)
        ' Must be called before the form is shown. Assigning DataSource makes the grid raise
        ' InitializeLayout, which hides the columns and applies a layout. The total uses the
        ' format "####,##0.00", so 1234.5 shows as 1,234.50 under a culture with comma grouping.
        Try
            VarCurObj = InObj

            UltraGrid_Main.DataSource = VarCurObj.ListaRacuna_DView

            lbl_TOTAL.Text = VarCurObj.TOT_Total_RACUNI.ToString("####,##0.00")

            ' Resets the sort to index 1 (column rz_broj) on every call and drops any SortBy_Index
            ' already set on the object passed in.
            VarCurObj.SortBy_Index = 1
            Call Apply_SortByCurrentIndex()

            UltraGrid_Main.Text = frmPregledi_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            ' Count is converted to Boolean, so with zero rows no activation is attempted and
            ' index -1 is never used. Otherwise the last row of the sorted view is activated, and
            ' AfterRowActivate then selects it.
            If UltraGrid_Main.Rows.Count Then
                UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activated = True
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("25808005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the rows offered in the sort dialog. The SortIndex values 1 to 7 must stay in line
    ''' with the Case numbers in Apply_SortByCurrentIndex, because the chosen SortIndex is stored
    ''' unchanged in SortBy_Index.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable
        Dim Table As DataTable = New DataTable

        Table.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        Table.Columns.Add("SortByName", Type.GetType("System.String"))

        Table.Rows.Add(1, str_SortBy_BROJEVI_RACUNA)
        Table.Rows.Add(2, str_SortBy_VRSTE_PLACANJA)
        Table.Rows.Add(3, str_SortBy_IZNOS)
        Table.Rows.Add(4, str_SortBy_PNP)
        Table.Rows.Add(5, str_SortBy_POPUST)
        Table.Rows.Add(6, str_SortBy_TVRTKA)
        Table.Rows.Add(7, str_SortBy_OSOBA)

        Return Table
    End Function


    ''' <summary>
    ''' Maps SortBy_Index to a DataView.Sort column, ascending because no direction is given, and
    ''' writes the same text to SortBy_Description and the label. The grid is bound to this same
    ''' DataView, so changing Sort reorders the grid without rebinding. An index outside 1 to 7
    ''' matches no Case and leaves the previous sort and label as they were.
    ''' </summary>
    Public Sub Apply_SortByCurrentIndex()
        Try
            Select Case VarCurObj.SortBy_Index
                Case 1
                    VarCurObj.ListaRacuna_DView.Sort = "rz_broj"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_BROJEVI_RACUNA
                Case 2
                    VarCurObj.ListaRacuna_DView.Sort = "np_name"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_VRSTE_PLACANJA
                Case 3
                    VarCurObj.ListaRacuna_DView.Sort = "rz_iznos"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_IZNOS
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_IZNOS
                Case 4
                    VarCurObj.ListaRacuna_DView.Sort = "rz_pnp"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_PNP
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_PNP
                Case 5
                    VarCurObj.ListaRacuna_DView.Sort = "rz_popust"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_POPUST
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_POPUST
                Case 6
                    VarCurObj.ListaRacuna_DView.Sort = "tv_ime"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_TVRTKA
                Case 7
                    VarCurObj.ListaRacuna_DView.Sort = "na_ime"
                    VarCurObj.SortBy_Description = str_REDOSLIJED & " " & str_SortBy_OSOBA
                    lbl_SortByDescription.Text = str_REDOSLIJED & " " & str_SortBy_OSOBA
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("25808006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Called from the constructor before any data is bound. It applies the shared skin to every
    ''' label, the grid and the buttons, then chooses between keyboard and touch layouts by licence
    ''' type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_rest_description)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_SORTBY(lbl_SortByDescription)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UnosParagonBroja)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prikaz)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledSadrzaja)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            ' IF LICENCE == START 
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' For a PC licence both button panels are hidden and the grid fills the form. The
                ' F-key labels are shown instead, so actions are reached only through the KeyDown
                ' shortcuts.
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_Redoslijed.Visible = False
                Me.UltraButton_UnosParagonBroja.Visible = False
                Me.UltraButton_Prikaz.Visible = False
                Me.UltraButton_PregledSadrzaja.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                ' ELSE IF LICENCE == POS 
                Me.UltraButton_Redoslijed.Visible = True
                ' Any other licence type shows the touch and navigation buttons and hides the
                ' F-key labels.
                Me.UltraButton_UnosParagonBroja.Visible = True
                Me.UltraButton_Prikaz.Visible = True
                Me.UltraButton_PregledSadrzaja.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If
            ' IF LICENCE == END 

        Catch ex As Exception
            mod_log_ErrorFileWrite("25808007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stacks four buttons with a gap of var_RazmakIzmedjuBotuna between them. The "/" produces a
    ''' Double that is rounded to Integer on assignment. For example, with Pan_H 401 and a gap of 4,
    ''' (401 - 12) / 4 = 97.25 gives 97, and the tops are 0, 101, 202 and 303.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim _NumOfButtons As Integer = 4

            Dim Pan_H As Integer = Panel_Buttons_UpDown.Height
            Dim Btn_H As Integer = (Pan_H - (_NumOfButtons - 1) * var_RazmakIzmedjuBotuna) / _NumOfButtons

            UltraButton_page_up.Height = Btn_H
            UltraButton_up.Height = Btn_H
            UltraButton_down.Height = Btn_H
            UltraButton_page_down.Height = Btn_H

            ' Btn 1
            UltraButton_page_up.Location = New System.Drawing.Point(UltraButton_page_up.Location.X, 0)

            ' Btn 2
            UltraButton_up.Location = New System.Drawing.Point(UltraButton_up.Location.X, Btn_H + var_RazmakIzmedjuBotuna)

            ' Btn 3
            UltraButton_down.Location = New System.Drawing.Point(UltraButton_down.Location.X, (2 * Btn_H) + (2 * var_RazmakIzmedjuBotuna))

            ' Btn 4
            UltraButton_page_down.Location = New System.Drawing.Point(UltraButton_page_down.Location.X, (3 * Btn_H) + (3 * var_RazmakIzmedjuBotuna))
            ' Stretches the last button to the panel's bottom edge so it absorbs the rounding
            ' remainder. In the example its height is 401 - 303 = 98.
            UltraButton_page_down.Height = Pan_H - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("25808009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out five buttons across the panel in the order Redoslijed, Prikaz, PregledSadrzaja,
    ''' UnosParagonBroja, Cancel. With Pan_W 500 and a gap of 4, (500 - 16) / 5 = 96.8 rounds to 97,
    ''' and the lefts are 0, 101, 202, 303 and 404.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim _NumOfButtons As Integer = 5

            Dim Pan_W As Integer = Panel_Bottom_Buttons.Width
            Dim Btn_W As Integer = (Pan_W - (_NumOfButtons - 1) * var_RazmakIzmedjuBotuna) / _NumOfButtons

            UltraButton_Redoslijed.Width = Btn_W
            UltraButton_Prikaz.Width = Btn_W
            UltraButton_PregledSadrzaja.Width = Btn_W
            UltraButton_UnosParagonBroja.Width = Btn_W
            UltraButton_Cancel.Width = Btn_W

            ' Btn 1
            UltraButton_Redoslijed.Location = New System.Drawing.Point(0, UltraButton_Redoslijed.Location.Y)

            ' Btn 2
            UltraButton_Prikaz.Location = New System.Drawing.Point(Btn_W + var_RazmakIzmedjuBotuna, UltraButton_Prikaz.Location.Y)

            ' Btn 3
            UltraButton_PregledSadrzaja.Location = New System.Drawing.Point((2 * Btn_W) + (2 * var_RazmakIzmedjuBotuna), UltraButton_PregledSadrzaja.Location.Y)

            ' Btn 4
            UltraButton_UnosParagonBroja.Location = New System.Drawing.Point((3 * Btn_W) + (3 * var_RazmakIzmedjuBotuna), UltraButton_UnosParagonBroja.Location.Y)

            ' Btn 5
            UltraButton_Cancel.Location = New System.Drawing.Point((4 * Btn_W) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' The last button ends at the panel's right edge. When the division rounded up, as in
            ' the example, it becomes narrower: 500 - 404 = 96.
            UltraButton_Cancel.Width = Pan_W - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_log_ErrorFileWrite("25808010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the highlighted row the same as ActiveRow, which the detail and paragon actions read.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("25808018" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "GRID EVENTS"

    ''' <summary>
    ''' Runs when the grid binds its data source. Every column is first hidden and made
    ''' non-editable, then the full bill-list appearance is applied. Setting VIEW_3 before
    ''' StartOption_PRIKAZ applies MAIN_3 and leaves VIEW_4, so the first F9 press shows MAIN_4.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE

            Call mod_ultra_grid_racun_SetAppereance_BillList_FULL(UltraGrid_Main)

            enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3

            Call StartOption_PRIKAZ()

        Catch ex As Exception
            mod_log_ErrorFileWrite("25808019" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Passes the button's Name, so the navigation helper receives the control name. Renaming these
    ''' buttons changes what it gets.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim NavigationButton As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, NavigationButton.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("25808416" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "All Buttons"

    ''' <summary>
    ''' Dispatches on the Name strings, so renaming a button in the designer requires changing its
    ''' Case here.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Redoslijed.Click, UltraButton_Prikaz.Click, UltraButton_PregledSadrzaja.Click, UltraButton_Cancel.Click, UltraButton_UnosParagonBroja.Click
        Try
            Dim _button As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case _button.Name
                Case "UltraButton_UnosParagonBroja"
                    Call StartOption_UNOS_PARAGON_BROJA()

                Case "UltraButton_Redoslijed"
                    Call StartOption_REDOSLIJED()

                Case "UltraButton_PregledSadrzaja"
                    Call StartOption_DETALJI_RACUNA()

                Case "UltraButton_Prikaz"
                    Call StartOption_PRIKAZ()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("25808016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens a modal sort dialog filled from GetDatatable_REDOSLIJED, and the sort changes only on
    ''' OK. The form is disposed explicitly because a form shown with ShowDialog is not disposed
    ''' when it closes.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try
            Dim frm As New frm_Pub_LIST_SELECT_SORTBY
            frm.SetData(Me.GetDatatable_REDOSLIJED)
            frm.ShowDialog()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The value comes from the SortIndex column of the chosen row, so it is one of the
                ' numbers 1 to 7 listed in GetDatatable_REDOSLIJED.
                VarCurObj.SortBy_Index = frm.sel_SortByRow.Cells("SortIndex").Value
                Call Apply_SortByCurrentIndex()
            End If
            frm.Dispose()
        Catch ex As Exception
            mod_log_ErrorFileWrite("25808024" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the record by rz_id_pk from the database instead of using the grid's row values.
    ''' With no active row, or when the lookup returns Nothing, no form opens.
    ''' </summary>
    Public Sub StartOption_DETALJI_RACUNA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Return

            Dim RZ_ID_PK As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)
            Dim newRacun As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(RZ_ID_PK)

            If Not newRacun Is Nothing Then
                Dim frm As New frm_Pregledi_RACUN_Item()
                frm.SetData(newRacun)
                frm.ShowDialog()
                frm.Dispose()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("25808025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the layout for the current index and then moves to the next one, cycling VIEW_0
    ''' through VIEW_5 and back to VIEW_0, so each call steps exactly one layout.
    ''' </summary>
    Public Sub StartOption_PRIKAZ()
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
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_0

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("25808026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the active row's key, loads the full record, asks for the new value and saves it
    ''' through the archive update. It then writes the result back into the grid cell. Each early
    ''' exit leaves both the record and the grid unchanged.
    ''' </summary>
    Public Sub StartOption_UNOS_PARAGON_BROJA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Return

            Dim RZ_ID_PK As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)

            Dim objRacun As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(RZ_ID_PK)
            If objRacun Is Nothing Then Exit Sub

            ' Passes the record's current value, 50 and the prompt text. The returned string is
            ' only compared with the cancel sentinel.
            Dim InputValue As String = mod_Input_INSERT_TEXT(objRacun.Fisk_fis_paragon_broj, 50, frmManagFiskParag_KeyboardText_INSERT_PARAGON_BROJ)

            If InputValue = str_SYS_KEYBOARD_CANCELED Then Exit Sub

            ' The stored value is read from memFrm_Touch_Keyboard_FULL.keyboard_string with every
            ' ";" removed, so "12;34" becomes "1234".
            objRacun.Fisk_fis_paragon_broj = memFrm_Touch_Keyboard_FULL.keyboard_string.Replace(";", "")
            ' The grid cell is written after the archive update. An exception in the update is
            ' only logged, and the cell keeps the old number.
            objRacun = var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_ARCHIVE(objRacun)

            ' Takes the value from the object returned by the update, converted for display, so
            ' the grid shows it without reloading the DataView.
            UltraGrid_Main.ActiveRow.Cells("rz_fis_paragon_broj").Value = mod_convert_data_DB_To_APP_Get_TEXT(objRacun.Fisk_fis_paragon_broj)

        Catch ex As Exception
            mod_log_ErrorFileWrite("25808028" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region


End Class
