' Shows a modal list of bills for a chosen period and lets the user re-sort it, cycle through grid
' column layouts, open a bill's details and send one unfiscalized bill for late fiscal delivery.
' The caller must pass the period object through SetData before the form is shown. SetData binds
' its DataView to the grid, which raises InitializeLayout and the first layout, and Load then
' reads the period dates from the same object. Function keys and touch buttons both lead into the
' same StartOption_ methods. Sorting writes directly to the shared DataView and records the choice
' on the period object, and fiscalization writes its outcome into the active grid row and the
' database.
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Public Class frm_Manag_RACUN_Dostava_Odabranih

    ''' <summary>
    ''' Period data used by every action: its DataView feeds the grid, and the sort logic writes its
    ''' SortBy_Index and SortBy_Description. It stays Nothing until SetData runs.
    ''' </summary>
    Private VarCurObj As cls_preg_Racuni_PERIOD

    ''' <summary>
    ''' Styles the controls before any data exists. The border is fixed single when the toolbar
    ''' config flag is on and removed entirely otherwise. Failures are logged instead of thrown, so
    ''' a partly styled form can still open.
    ''' </summary>
    Sub New()
        ' ****************************************************************
        ' Constructor - initialize form controls and layout
        ' ****************************************************************
        MyBase.New()
        Try
            InitializeComponent()
            Display_GUI()
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892000" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Holds the layout that the next StartOption_PRIKAZ call will apply, not the one currently
    ''' shown. InitializeLayout seeds it so that cycling starts from a known point.
    ''' </summary>
    Private enum_RacuniListView As Enum_Racuni_View_Index


    Private Sub frm_adminPreg_MainList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs after SetData, so SetAllStaticStrings can read the period dates. If SetData was
        ' skipped, VarCurObj is Nothing, and that method logs the error and leaves the date label
        ' and every later caption unset.
        Try
            ' ****************************************************************
            ' Load the main screen when application is launched
            ' ****************************************************************
            SetAllStaticStrings()

            ' Painting is suspended while pending messages are pumped and the grid jumps to its
            ' last row, so EndUpdate repaints only the final scroll position.
            UltraGrid_Main.BeginUpdate()
            System.Windows.Forms.Application.DoEvents()

            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)

            UltraGrid_Main.EndUpdate()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminPreg_MainList_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Keys mirror the touch buttons, so the PC layout, which hides those buttons, keeps
            ' every action: F2 sort, F4 fiscalize, F9 next layout, Enter details.
            Select Case e.KeyCode
                Case Windows.Forms.Keys.F2
                    StartOption_REDOSLIJED()

                Case Windows.Forms.Keys.F4
                    StartOption_POKRETANJE_POTPISIVANJA()

                Case Windows.Forms.Keys.F9
                    StartOption_PRIKAZ()

                Case Windows.Forms.Keys.Enter
                    StartOption_DETALJI_RACUNA()


                Case Windows.Forms.Keys.F10
                    'SHOW CALCULATOR
                    memFrm_Calculator.ShowDialog()
                Case Windows.Forms.Keys.F11
                    'SHOW KALENDAR
                    memFrm_Calendar.ShowDialog()
                ' Setting DialogResult on a modal form closes it and returns Cancel to the caller.
                Case Windows.Forms.Keys.Escape
                    'CLOSE APPLICATION
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892002" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Needs VarCurObj to be set, because the period label is built from its start and end days as
    ''' two day.month.four-digit-year dates joined by a dash inside parentheses.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frmManagFiskOdabrani_FilterType_MainString
            lbl_main_description.Text = frmManagFiskOdabrani_FilterType_MainString
            lbl_rest_description.Text = "( " & VarCurObj.Selected_Day_START.ToString("dd.MM.yyyy") & " - " & VarCurObj.Selected_Day_END.ToString("dd.MM.yyyy") & " )"
            lbl_Stat3.Text = str_PT_UKUPNO


            lab_F_options_1.Text = frmManagFiskOdabrani_Fopt_1
            lab_F_options_2.Text = frmManagFiskOdabrani_Fopt_2

            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_StartPotpisivanje.Text = str_Btn_POKRETANJE_POTPISIVANJA
            UltraButton_Prikaz.Text = str_Btn_PRIKAZ
            UltraButton_PregledSadrzaja.Text = str_Btn_DETALJI_RACUNA

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892003" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Entry point the caller uses before ShowDialog. Binding the DataView here raises
    ''' InitializeLayout, so the first column layout is applied during this call. Sorting always
    ''' restarts at index 1, bill number, whatever index the period object held before.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_preg_Racuni_PERIOD)
        ' ****************************************************************
        ' Populate grid and set total
        ' ****************************************************************
        Try
            VarCurObj = InObj
            UltraGrid_Main.DataSource = VarCurObj.ListaRacuna_DView
            ' The custom format groups thousands and keeps two decimals, using the current
            ' culture's separators. Under an English culture 1234567.5 becomes 1,234,567.50, and a
            ' zero total still shows 0.00 because of the trailing 0 placeholders.
            lbl_TOTAL.Text = VarCurObj.TOT_Total_RACUNI.ToString("####,##0.00")

            VarCurObj.SortBy_Index = 1
            Apply_SortByCurrentIndex()
            ' The caption is the grid caption text followed by the row count, for example ":  42"
            ' for 42 bills.
            UltraGrid_Main.Text = frmPregledi_GridCaption & ":  " & UltraGrid_Main.Rows.Count

            ' Activating the last row raises AfterRowActivate, which also selects that row. The
            ' check skips this step for an empty period, where Rows(-1) would throw.
            If UltraGrid_Main.Rows.Count <> 0 Then
                UltraGrid_Main.Rows(UltraGrid_Main.Rows.Count - 1).Activated = True
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the option list for the sort picker. The SortIndex values must match the Case numbers
    ''' in Apply_SortByCurrentIndex, because the picked row's SortIndex is copied directly into
    ''' SortBy_Index.
    ''' </summary>
    Public Function GetDatatable_REDOSLIJED() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("SortIndex", Type.GetType("System.Int32"))
        dt.Columns.Add("SortByName", Type.GetType("System.String"))

        dt.Rows.Add({1, str_SortBy_BROJEVI_RACUNA})
        dt.Rows.Add({2, str_SortBy_VRSTE_PLACANJA})
        dt.Rows.Add({3, str_SortBy_IZNOS})
        dt.Rows.Add({4, str_SortBy_PNP})
        dt.Rows.Add({5, str_SortBy_POPUST})
        dt.Rows.Add({6, str_SortBy_TVRTKA})
        dt.Rows.Add({7, str_SortBy_OSOBA})
        Return dt
    End Function

    ''' <summary>
    ''' Maps SortBy_Index to a DataView column. A Sort holding only a column name sorts ascending,
    ''' and because the grid is bound to this view it reorders at once. An index outside 1 to 7
    ''' matches no Case and leaves the previous sort and label unchanged. The description is stored
    ''' on the period object and also shown in the label.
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
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Styles every control through the shared GUI module, then chooses a layout by program type.
    ''' </summary>
    Private Sub Display_GUI()
        ' ****************************************************************
        ' Set GUI controls for MAIN FORM
        ' ****************************************************************


        Try
            ' Set form background color
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' Set form components objects
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main_description)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_rest_description)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_SORTBY(lbl_SortByDescription)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(lbl_Stat3)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(lbl_TOTAL)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_StartPotpisivanje)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prikaz)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PregledSadrzaja)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            ' PC installs use the keyboard. The navigation and action button panels are hidden,
            ' the grid fills the form, and the F-key hint labels are shown instead. Every other
            ' program type shows the touch buttons and hides the hints.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'PC
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                PanelMain2.Dock = DockStyle.Fill
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Redoslijed.Visible = False
                UltraButton_StartPotpisivanje.Visible = False
                UltraButton_Prikaz.Visible = False
                UltraButton_PregledSadrzaja.Visible = False
                UltraButton_Cancel.Visible = False

                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                'standard
                UltraButton_Redoslijed.Visible = True
                UltraButton_StartPotpisivanje.Visible = True

                UltraButton_Prikaz.Visible = True
                UltraButton_PregledSadrzaja.Visible = True
                UltraButton_Cancel.Visible = True

                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892007" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Splits the panel height among four stacked buttons with a fixed gap between them. The
    ''' division yields a Double, which VB rounds to the nearest Integer, ties to even, when it is
    ''' assigned. For a 400 px panel and a gap of 5, the height is (400 - 15) / 4 = 96.25, so 96,
    ''' and the tops are 0, 101, 202 and 303.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim varBrojDugmadi As Integer = 4
            Dim varTotalHeight As Integer = Me.Panel_Buttons_UpDown.Height
            Dim varButtonHeight As Integer = (varTotalHeight - ((varBrojDugmadi - 1) * var_RazmakIzmedjuBotuna)) / varBrojDugmadi

            Me.UltraButton_page_up.Height = varButtonHeight
            Me.UltraButton_up.Height = varButtonHeight
            Me.UltraButton_down.Height = varButtonHeight
            Me.UltraButton_page_down.Height = varButtonHeight

            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, varButtonHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, (2 * varButtonHeight + 2 * var_RazmakIzmedjuBotuna))
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, (3 * varButtonHeight + 3 * var_RazmakIzmedjuBotuna))
            ' The bottom button is stretched to the panel edge to absorb the rounding remainder.
            ' In the example it becomes 400 - 303 = 97 px tall.
            Me.UltraButton_page_down.Height = varTotalHeight - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892009" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme horizontally for five buttons, left to right: sort, layout, details, fiscalize,
    ''' cancel. With a 600 px panel and a gap of 5, each width is (600 - 20) / 5 = 116 and the left
    ''' edges are 0, 121, 242, 363 and 484.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim varBrojDugmadi As Integer = 5
            Dim varTotalWidth As Integer = Me.Panel_Bottom_Buttons.Width
            Dim varButtonWidth As Integer = (varTotalWidth - ((varBrojDugmadi - 1) * var_RazmakIzmedjuBotuna)) / varBrojDugmadi

            Me.UltraButton_Redoslijed.Width = varButtonWidth
            Me.UltraButton_Prikaz.Width = varButtonWidth
            Me.UltraButton_PregledSadrzaja.Width = varButtonWidth
            Me.UltraButton_StartPotpisivanje.Width = varButtonWidth
            Me.UltraButton_Cancel.Width = varButtonWidth

            Me.UltraButton_Redoslijed.Location = New Point(0, Me.UltraButton_Redoslijed.Location.Y)
            Me.UltraButton_Prikaz.Location = New Point(varButtonWidth + var_RazmakIzmedjuBotuna, Me.UltraButton_Prikaz.Location.Y)
            Me.UltraButton_PregledSadrzaja.Location = New Point((2 * varButtonWidth + 2 * var_RazmakIzmedjuBotuna), Me.UltraButton_PregledSadrzaja.Location.Y)
            Me.UltraButton_StartPotpisivanje.Location = New Point((3 * varButtonWidth + 3 * var_RazmakIzmedjuBotuna), Me.UltraButton_StartPotpisivanje.Location.Y)

            Me.UltraButton_Cancel.Location = New Point((4 * varButtonWidth + 4 * var_RazmakIzmedjuBotuna), Me.UltraButton_Cancel.Location.Y)
            ' Cancel takes whatever width is left, absorbing rounding; in the example that is 600
            ' - 484 = 116.
            Me.UltraButton_Cancel.Width = varTotalWidth - Me.UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892010" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the selection highlight on the activated row, whether activation came from the
    ''' keyboard, the navigation buttons or code such as SetData.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892018" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the DataView is bound. All columns are first hidden and made read-only, then the
    ''' font size and the full bill-list appearance are applied. Seeding VIEW_3 and calling
    ''' StartOption_PRIKAZ applies layout 3 at once and leaves VIEW_4 as the next layout F9 will
    ''' show.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE
            mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_FULL(UltraGrid_Main)

            enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3
            StartOption_PRIKAZ()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892019" & vbCrLf & ex.ToString)
        End Try
    End Sub


    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, _
                                                                                                                UltraButton_up.Click, _
                                                                                                                UltraButton_page_down.Click, _
                                                                                                                UltraButton_down.Click
        Try
            ' The grid helper decides the move from the control's Name, so renaming these buttons
            ' changes navigation.
            Dim varBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, varBtn.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("56478833" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Redoslijed.Click, _
                                                                                                    UltraButton_PregledSadrzaja.Click, _
                                                                                                    UltraButton_Prikaz.Click, _
                                                                                                    UltraButton_StartPotpisivanje.Click, _
                                                                                                    UltraButton_Cancel.Click
        Try
            Dim varBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Button names are matched as literal strings, so a renamed control does nothing when
            ' clicked.
            Select Case varBtn.Name
                Case "UltraButton_StartPotpisivanje"
                    StartOption_POKRETANJE_POTPISIVANJA()
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()
                Case "UltraButton_PregledSadrzaja"
                    StartOption_DETALJI_RACUNA()
                Case "UltraButton_Prikaz"
                    StartOption_PRIKAZ()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("818923" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the sort picker modally. On OK the chosen row's SortIndex is implicitly converted to
    ''' the integer index and applied, and cancelling leaves the current sort as it is.
    ''' </summary>
    Sub StartOption_REDOSLIJED()
        Try
            Dim varfrm As New frm_Pub_LIST_SELECT_SORTBY
            varfrm.SetData(GetDatatable_REDOSLIJED)
            varfrm.ShowDialog()
            If varfrm.DialogResult = Windows.Forms.DialogResult.OK Then
                VarCurObj.SortBy_Index = varfrm.sel_SortByRow.Cells("SortIndex").Value
                Apply_SortByCurrentIndex()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892024" & vbCrLf & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Does nothing without an active row. The row's rz_id_pk is converted to Integer, the full
    ''' bill is reloaded from the database, and the detail form opens only when that lookup returns
    ''' a bill.
    ''' </summary>
    Sub StartOption_DETALJI_RACUNA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            '*******************************************
            Dim varRM_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)
            Dim varObjRacun As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(varRM_ID)
            If varObjRacun Is Nothing = False Then
                Dim varfrm As New frm_Pregledi_RACUN_Item
                varfrm.SetData(varObjRacun)
                varfrm.ShowDialog()
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892025" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cycles through six layouts, 0 to 5 and back to 0. Each call applies the stored layout and
    ''' stores its successor. A value outside these six matches no Case and leaves the grid as it
    ''' is.
    ''' </summary>
    Sub StartOption_PRIKAZ()
        Try
            Select Case enum_RacuniListView
                Case Enum_Racuni_View_Index.VIEW_0
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_0(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1

                Case Enum_Racuni_View_Index.VIEW_1
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_1(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_2

                Case Enum_Racuni_View_Index.VIEW_2
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_2(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_3

                Case Enum_Racuni_View_Index.VIEW_3
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_3(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_4

                Case Enum_Racuni_View_Index.VIEW_4
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_4(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_5

                Case Enum_Racuni_View_Index.VIEW_5
                    mod_ULTRAGRID_REST.mod_ultra_grid_racun_SetAppereance_BillList_MAIN_5(UltraGrid_Main)
                    enum_RacuniListView = Enum_Racuni_View_Index.VIEW_0
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892026" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the active row's bill for late fiscal delivery. Guards run in this order: no active
    ''' row, demo licence, bill not found, bill already carrying a JIR, and payment type not classed
    ''' as FISKALIZACIJA_1. Each guard ends the call before anything is sent.
    ''' </summary>
    Sub StartOption_POKRETANJE_POTPISIVANJA()
        Try
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub
            '*******************************************
            If varConfig_LICENCE_WORK.var_ADD_DEMO = True Then
                Dim varfrm As New frm_Pub_MESSAGEBOX(str_Msgbox_AKCIJA_NIJE_DOZVOLJENA_DEMO, Enum_MessageBox.MSG_ERROR)
                varfrm.ShowDialog()
                Exit Sub
            End If

            ' The bill is reloaded from the database instead of read from the grid, so the JIR
            ' check sees the stored state even when the grid is out of date.
            Dim varRM_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("rz_id_pk").Value)
            Dim varObjRacun As cls_main_RACUN = var_DatabaseObject.DBase_Pregledi_Get_RACUN_BY_ID(varRM_ID)
            If varObjRacun Is Nothing = False Then
                ' A non-empty JIR means the bill was already fiscalized, so sending it again is
                ' refused.
                If varObjRacun.Fisk_fis_jir <> "" Then
                    Dim varfrm As New frm_Pub_MESSAGEBOX("Akcija nije dozvoljena! Odabrani račun je već fiskaliziran!", Enum_MessageBox.MSG_ERROR)
                    varfrm.ShowDialog()
                    Exit Sub
                End If

                ' Only bills classified as FISKALIZACIJA_1 can be sent from here. Every other
                ' classification shows the unsupported payment-type message and stops.
                Dim VarTmpFiskType As Enum_TIP_FISKALIZACIJE = mod_fiskalizacija_IS_RACUN_FOR_FISKALIZACIJA(varObjRacun)

                If VarTmpFiskType <> Enum_TIP_FISKALIZACIJE.FISKALIZACIJA_1 Then
                    'Baci error poruku.. ovaj tip placanja koji je odabran vise nije podrzan.. ili je podrzan preko fiskalne kase... 
                    Dim varfrm As New frm_Pub_MESSAGEBOX(frmManagFiskOdabrani_FiskError_PAYTYPE_FISK_NOT_SUPPORTED, Enum_MessageBox.MSG_ERROR)
                    varfrm.ShowDialog()
                    '**********************************
                    'F I S K A L I Z A C I J A 
                    'PREKID EVENTA !!
                    Exit Sub
                    '**********************************

                Else
                    'OK - BROJ -> IDE NA FISK 
                    Dim varfrmAsk As New frm_Pub_MESSAGEBOX(frmManagFiskOdabrani_ASK_TO_START, Enum_MessageBox.MSG_QUESTION)
                    varfrmAsk.ShowDialog()
                    ' Any answer other than OK on the confirmation dialog ends the call before the
                    ' bill is changed.
                    If varfrmAsk.DialogResult <> Windows.Forms.DialogResult.OK Then
                        'Prekini rad ..
                        Exit Sub
                    End If


                    'FISKALIZACIJA RACUN-SINGLE
                    varObjRacun.Fisk_fis_vrijeme_slanja = Now
                    ' The send time and late-delivery flag are stamped before sending, so they go
                    ' out with the request and are what the grid and database later record.
                    varObjRacun.Fisk_naknadna_dostava = True

                    ' The wait form makes the web service call for a single bill with the
                    ' configured host and certificate, then exposes the resulting bill and any
                    ' local error text. The returned object replaces varObjRacun, so the checks
                    ' below read the server's answer.
                    Dim varFormFiskWait As New frm_Pub_WAIT_FISKALIZACIJA_RACUNI(varConfig_FISKALIZACIJA.v_HostName, _
                                                                                 pubCertifikat, _
                                                                                 Enum_WebService_Info.RACUN_SINGLE, _
                                                                                 varObjRacun, _
                                                                                 varConfig_LICENCE_WORK.var_ADD_DEMO, _
                                                                                 var_DatabaseObject)
                    varFormFiskWait.ShowDialog()
                    varObjRacun = CType(varFormFiskWait.var_ResultObject, cls_main_RACUN)


                    ' A local error description takes precedence over a server-side error in
                    ' Fisk_greska. The send counts as successful only when both are empty.
                    If varFormFiskWait.Var_ErrorDescription <> "" Then
                        'system ERROR
                        Dim varfrmAskResult As New frm_Pub_MESSAGEBOX(frmManagFiskOdabrani_FiskError_SYSTEM_ERROR & " - " & _
                                                                      varFormFiskWait.Var_ErrorDescription, Enum_MessageBox.MSG_ERROR)
                        varfrmAskResult.ShowDialog()

                    ElseIf varObjRacun.Fisk_greska <> "" Then
                        'server ERROR
                        Dim varfrmAskResult As New frm_Pub_MESSAGEBOX(str_UC_Konobar_LblStat_FiskError_SERVER_ERROR & " : " & _
                                                                      str_UC_Konobar_LblStat_FiskError_VRIJEME_OBRADE & " " & varObjRacun.Fisk_fis_vrijeme_obrade.ToString("dd.MM.yyyy HH:mm:ss") & " - " & _
                                                                      varObjRacun.Fisk_greska, _
                                                                      Enum_MessageBox.MSG_ERROR)
                        varfrmAskResult.ShowDialog()
                    Else
                        'OKAY
                        UltraGrid_Main.ActiveRow.Cells("rz_fis_vrijeme_slanja").Value = mod_convert_data_APP_To_DB_Get_DATE(varObjRacun.Fisk_fis_vrijeme_slanja)
                        UltraGrid_Main.ActiveRow.Cells("rz_fis_vrijeme_obrade").Value = mod_convert_data_APP_To_DB_Get_DATE(varObjRacun.Fisk_fis_vrijeme_obrade)
                        UltraGrid_Main.ActiveRow.Cells("rz_fis_jir").Value = mod_convert_data_APP_To_DB_Get_TEXT(varObjRacun.Fisk_fis_jir)

                        UltraGrid_Main.ActiveRow.Cells("rz_fis_naknadna_dostava").Value = varObjRacun.Fisk_naknadna_dostava
                        UltraGrid_Main.ActiveRow.Cells("rz_fis_naknadna_dostava_str").Value = str_Btn_DA

                        ' The active row's fiscal cells have just been written from the result, so
                        ' the grid shows the JIR and times at once. Refresh and DoEvents repaint
                        ' the grid before the database call blocks.
                        UltraGrid_Main.Refresh()
                        System.Windows.Forms.Application.DoEvents()


                        ' Stores the fiscal fields in the archive. The success message comes after
                        ' this call, so if the call throws, the exception is logged and no
                        ' confirmation is shown.
                        varObjRacun = var_DatabaseObject.DBase_Konobar_Update_RACUN_FISKALIZACIJA_ARCHIVE(varObjRacun)

                        Dim varStrJIR As String = ""
                        Dim varfrmAskResult As New frm_Pub_MESSAGEBOX(frmManagFiskOdabrani_FiskOK, Enum_MessageBox.MSG_INFO)
                        varfrmAskResult.ShowDialog()
                    End If
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("1892028" & vbCrLf & ex.ToString)
        End Try
    End Sub



End Class
