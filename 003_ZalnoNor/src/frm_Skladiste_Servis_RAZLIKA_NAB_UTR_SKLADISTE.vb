''' <summary>
''' A modal dialog that shows a read-only grid of per-period totals and marks each row by its "Opis"
''' text. The constructor styles the controls, sets the fixed texts and picks a border, all before
''' any data exists. A caller then passes the data object to SetData. SetData binds the grid to the
''' object's ResultList_DView, fills the period label, recolors the rows and highlights the active
''' row. A PC program type hides the touch navigation buttons and fills the form with the grid.
''' Every handler catches and logs its own exceptions under a distinct numeric code, so nothing
''' propagates to the caller.
''' </summary>
Public Class frm_Skladiste_Servis_RAZLIKA_NAB_UTR_SKLADISTE

    ''' <summary>
    ''' Holds the object last passed to SetData, whose ResultList_DView is the grid's data source.
    ''' It stays Nothing until SetData runs.
    ''' </summary>
    Public var_CurrentObj As cls_sklad_SERVIS_Razlika_Nabava_Utrosak_Skladiste

    Public Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Styling and visibility are applied first, then the texts. The period label stays
            ' empty until SetData fills it.
            Call Display_GUI()

            '**********************************************************************************
            '
            ' set form strings, depending of language
            '
            '**********************************************************************************
            Call SetAllStaticStrings()

            ' With the toolbar setting on, the form keeps a fixed single border with its caption.
            ' Otherwise it is borderless and the user cannot move or resize it by its frame.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then

                FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                FormBorderStyle = Windows.Forms.FormBorderStyle.None

            End If

        Catch ex As Exception

            ' The constructor does not rethrow, so the caller still gets a form even if styling or
            ' text setup failed part way.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839000" & vbNewLine & ex.ToString)

        End Try

    End Sub
    Private Sub frm_Skladiste_Servis_RAZLIKA_NAB_UTR_SKLADISTE_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            '****************************************************************
            '
            ' calculator
            '
            '****************************************************************
            If e.KeyCode = Windows.Forms.Keys.F10 Then

                ' F10 and F11 open shared calculator and calendar instances modally. This form
                ' stays blocked until they close.
                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Windows.Forms.Keys.F11 Then

                memFrm_Calendar.ShowDialog()

            ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then

                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller.
                DialogResult = System.Windows.Forms.DialogResult.Cancel


            End If

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839001" & vbNewLine & ex.ToString)

        End Try

    End Sub
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize

        Try

            ' The four buttons are stacked vertically with var_RazmakIzmedjuBotuna pixels between
            ' each pair, so the three gaps are taken off the height before dividing.
            Dim numOfButtons As Integer = 4
            Dim panelHeight As Integer = Panel_Buttons_UpDown.Height
            Dim btnheight As Integer

            ' "/" yields a Double that is rounded when stored in the Integer. For example, a 433
            ' panel with a gap of 10 gives (433-30)/4 = 100.75, which becomes 101.
            btnheight = (panelHeight - (numOfButtons - 1) * var_RazmakIzmedjuBotuna) / numOfButtons

            UltraButton_page_up.Height = btnheight
            UltraButton_up.Height = btnheight
            UltraButton_down.Height = btnheight
            UltraButton_page_down.Height = btnheight

            UltraButton_page_up.Location = New System.Drawing.Point(UltraButton_page_up.Location.X, 0)
            ' Each button starts one button height plus one gap below the previous one. With
            ' height 101 and gap 10 the tops are 0, 111, 222 and 333.
            UltraButton_up.Location = New System.Drawing.Point(UltraButton_up.Location.X, btnheight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New System.Drawing.Point(UltraButton_down.Location.X, 2 * btnheight + 2 * var_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New System.Drawing.Point(UltraButton_page_down.Location.X, 3 * btnheight + 3 * var_RazmakIzmedjuBotuna)
            ' The last button absorbs the rounding so the stack ends exactly at the panel's bottom
            ' edge. In the 433 example it becomes 433-333 = 100 high instead of overrunning by one
            ' pixel.
            UltraButton_page_down.Height = panelHeight - UltraButton_page_down.Location.Y

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839002" & vbNewLine & ex.ToString)

        End Try

    End Sub
    Public Sub SetAllStaticStrings()

        Try

            ' The window title and the headline label use the same localized string.
            Me.Text = mod_LANGUAGE_NEW.frm_AnalizaNabavUtrosakStanje_Main

            '***************************************************
            '
            ' set static GUI elements       
            '
            '***************************************************
            '--------------------------------------------
            '-----------------lbl_main
            '--------------------------------------------
            lbl_main.Text = mod_LANGUAGE_NEW.frm_AnalizaNabavUtrosakStanje_Main

            '--------------------------------------------
            '-----------------lbl_interval
            '--------------------------------------------
            lbl_interval.Text = ""

            '--------------------------------------------
            '-----------------lab_F_options
            '--------------------------------------------
            lab_F_options.Text = mod_LANGUAGE_NEW.frm_AnalizaNabavUtrosakStanje_F_Options

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839003" & vbNewLine & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Expected to be called once after construction with the data to show. The order matters:
    ''' binding comes first because the row count, the recoloring and the highlight all read the
    ''' bound rows.
    ''' </summary>
    Public Sub SetData(ByVal in_Obj As cls_sklad_SERVIS_Razlika_Nabava_Utrosak_Skladiste)

        Try
            ' Keeps the reference so the grid's data source stays tied to this object's view.
            var_CurrentObj = in_Obj

            '************************************************************************
            '
            ' set static GUI elements
            '
            '************************************************************************
            lbl_interval.Text = mod_LANGUAGE.str_PT_PERIOD & " " & in_Obj.SelectedDay_Start.ToString("dd.MM.yyyy") & " - " & in_Obj.SelectedDay_End.ToString("dd.MM.yyyy")

            '------------------------------------------------------------------------
            '
            ' set datasource and format some fields
            '
            '------------------------------------------------------------------------
            UltraGrid_Main.DataSource = var_CurrentObj.ResultList_DView
            ' The count is taken once, at bind time. Rows added or filtered later do not update
            ' this caption.
            UltraGrid_Main.Text = mod_LANGUAGE.frmActivity_GrihCaption_NUMBER_OF_ITEMS & " " & UltraGrid_Main.Rows.Count

            '****************************************************************
            ' 
            'set color to red for wrong element
            '
            '****************************************************************
            Call UltraGrid_Main_RedisplayRowColors()

            '******************************************************************************
            ' 
            ' set first row active
            '
            '******************************************************************************
            UltraGrid_Main_AfterRowActivate(Nothing, Nothing)

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839004" & vbNewLine & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Applies the shared skin to the form, labels, grid and buttons, then shows or hides the touch
    ''' controls according to the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            '******************************************************************************
            '
            ' background color
            '
            '******************************************************************************
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor

            '*************************************************************************
            '
            ' set label styles (color)
            '
            '*************************************************************************
            '-----------------lbl_main
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)

            '-----------------lbl_interval
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_interval)

            '-----------------lab_F_options
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            '*************************************************************************
            '
            ' set grid
            '
            '*************************************************************************
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            '*************************************************************************
            '
            ' set buttons
            '
            '*************************************************************************
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            ' The four navigation buttons get the same skin as Cancel. Their size and position are
            ' set separately by the panel's Resize handler.
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            '***********************************************************************************
            '
            'set buttons visible or hide depends program type
            '
            '***********************************************************************************
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then

                ' In PC mode the touch navigation and bottom button panels are removed. Keyboard
                ' and mouse take over, and Escape does what Cancel does.
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                ' Filling with the container and the grid lets them take the space freed by the
                ' hidden panels.
                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill

                Me.Panel_Buttons_UpDown.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                ' The function-key hint label is shown only in PC mode, where F10, F11 and Escape
                ' are the only shortcuts offered.
                Me.lab_F_options.Visible = True

            Else

                ' In the other program types the buttons are shown. The two panels' visibility is
                ' not touched here, so they keep whatever the designer set.
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options.Visible = False

            End If

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839005" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Also called directly by SetData with Nothing arguments. When the grid has no active row,
    ''' ActiveRow is Nothing and the exception is logged here instead of breaking SetData.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            '******************************************************************************
            '
            ' set as active cell
            '
            '******************************************************************************
            UltraGrid_Main.ActiveRow.Selected = True

            '******************************************************************************
            '
            ' change BackColor of selected row
            '
            '******************************************************************************
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
            ' The selected row's background takes the active row's own status color and its text
            ' is forced black, so the highlight still shows whether the row is OK or an error.
            ' This is a grid-wide override, so the color follows the most recently activated row.
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = UltraGrid_Main.ActiveRow.Appearance.ForeColor

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839006" & vbNewLine & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' Runs once per SetData. Rows bound later are not recolored unless this is called again.
    ''' </summary>
    Private Sub UltraGrid_Main_RedisplayRowColors()

        Try

            Dim i As Integer
            Dim iNumOfRows As Integer = UltraGrid_Main.Rows.Count

            '****************************************************************
            ' 
            'set color to red for wrong element
            '
            '****************************************************************
            Dim tmpOpis As String
            ' An empty grid gives an upper bound of -1, so the loop body never runs.
            For i = 0 To iNumOfRows - 1 Step 1

                ' Reads the cell by the "Opis" key. If that column is missing, the exception ends
                ' the loop and is logged, leaving the remaining rows uncolored.
                tmpOpis = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.Rows(i).Cells("Opis").Value)

                ' The comparison is an exact match against two localized strings. Any other text
                ' leaves the row's default color.
                If tmpOpis = mod_LANGUAGE_NEW.str_ISPRAVNO Then

                    UltraGrid_Main.Rows(i).Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK

                ElseIf tmpOpis = mod_LANGUAGE.str_GRESKA Then

                    UltraGrid_Main.Rows(i).Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error

                End If

            Next

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839007" & vbNewLine & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' The grid raises this when its layout is set up for the bound data. Here it is reached
    ''' through the data source assignment in SetData.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            '****************************************************************
            '
            ' set format (COLOR, WIDTH, FONT, ETC)
            '
            '****************************************************************
            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            '------------------------------------------------------------------
            '
            ' hide band header
            '
            '------------------------------------------------------------------
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False

            '--------------------------------------------------------------
            '
            ' show column headers
            '
            '--------------------------------------------------------------
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            '======================================================================================
            ' 
            ' change BackColor for ACTIVE row in grid
            '
            '======================================================================================
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            '****************************************************************
            '
            ' set strings and width 
            '
            '****************************************************************
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Nadnevak_Start", mod_LANGUAGE.str_GridHeader_POCETAK, "dd.MM.yyyy", 130, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Nadnevak_End", mod_LANGUAGE.str_GridHeader_KRAJ, "dd.MM.yyyy", 130, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

            ' "N2" is the standard .NET two-decimal number format with group separators, for
            ' example 1234.5 as 1,234.50 in an English culture.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Ukupno_Nabava", mod_LANGUAGE_NEW.str_GridHeader_UKUPNO_NABAVA, "N2", 160, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Ukupno_Utrosak", mod_LANGUAGE_NEW.str_GridHeader_UKUPNO_UTROSAK, "N2", 160, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Ukupno_Stanje", mod_LANGUAGE.str_GridHeader_STANJE_SKLADISTA, "N2", 160, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Ukupno_Razlika", mod_LANGUAGE_NEW.str_GridHeader_RAZLIKA, "N2", 160, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)

            ' The text column gets an empty format string. Its value is also what the row coloring
            ' compares against.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Opis", mod_LANGUAGE.str_GridHeader_OPIS, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839008" & vbNewLine & ex.ToString)

        End Try

    End Sub
    ''' <summary>
    ''' All four navigation buttons share this handler. The helper is told which button was pressed
    ''' only by the control's Name, so renaming a button changes what it receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click, UltraButton_up.Click

        Try

            ' The late-bound conversion from Object relies on every sender here being an
            ' UltraButton.
            Dim ObjBtn As Infragistics.Win.Misc.UltraButton = sender

            Call mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, ObjBtn.Name)

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839009" & vbNewLine & ex.ToString)

        End Try

    End Sub
    Private Sub UltraButton_Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Cancel.Click

        Try

            ' Closes the dialog with the same result as pressing Escape.
            DialogResult = System.Windows.Forms.DialogResult.Cancel

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("54839010" & vbNewLine & ex.ToString)

        End Try

    End Sub

End Class
