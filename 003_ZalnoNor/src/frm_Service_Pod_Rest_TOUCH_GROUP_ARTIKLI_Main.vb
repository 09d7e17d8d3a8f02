' Shows the touch-screen group and article settings as rows in a grid, lets the user edit the
' active row, and writes the result back when the form closes. The constructor styles the form and
' creates an empty settings table. The grid stays unbound until DisplayCurrentConfig fills that
' table from varConfig_TOUCH_GRUPE_ARTIKLI and binds its default view. Enter, or the Izmjena
' button, edits the active row and raises Flag_Is_Changed. On close, that flag decides whether
' SaveNewConfigParams rebuilds the settings object from the grid, replaces the global config and
' serializes it to a file.
Imports Infragistics.Win

Public Class frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_Main

    Dim CurrentObj As cls_settings_touch_grupe_artikli
    Dim Settings_DTable As DataTable
    Dim Settings_DView As DataView
    ''' <summary>
    ''' Set only when the row editor reports a change, and never cleared here; FormClosing reads it
    ''' to decide whether to save.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False

    Public Sub New()
        Try
            'This call is required by the designer.
            InitializeComponent()

            'Lokalne varijable za SKINING
            Call Display_GUI()

            Call SetAllStaticStrings()

            ' Starts with no rows; FillSettingsValues appends rows in the column order name-keyed
            ' later as Settings_Name, Settings_Description and Settings_Value.
            Settings_DTable = mod_settings_Get_Settings_DTable_Empty()

        Catch ex As Exception
            ' Failures are logged with a numeric prefix and the exception text, and construction
            ' carries on, so the form can still open with partial styling or strings.
            Call mod_log_ErrorFileWrite("40760000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_TouchGroup_Artikli_Main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Try

            ' Saving only after an edit means that opening and closing the form without changes
            ' does not rewrite the config file.
            If Flag_Is_Changed Then
                Call Me.SaveNewConfigParams()
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_TouchGroup_Artikli_Main_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' Cancel closes a modal dialog, but FormClosing still runs, so edits already made are
            ' saved even when the user leaves with Escape.
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then
                ' Enter goes through the same path as the Izmjena button.
                Call StartOption_IZMJENA_ODABRANE_STAVKE()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760002" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "MAjor functions"
    Public Sub SetAllStaticStrings()
        Try
            ' The window title and the headline label share one string.
            Me.Text = frm_PostTouch_Headline
            Me.lbl_headline.Text = frm_PostTouch_Headline
            Me.lbl_description.Text = frm_PostTouch_Description
            Me.lbl_F_options.Text = frm_PostTouch_Foptions

            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA_POSTAVKE

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub DisplayCurrentConfig()
        Try
            ' Rows are appended rather than replaced, so a second call adds a second full set of
            ' rows to the same table.
            Call FillSettingsValues(varConfig_TOUCH_GRUPE_ARTIKLI)

            Settings_DView = Settings_DTable.DefaultView
            ' Setting the data source fires InitializeLayout, which hides and styles the columns.
            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each row holds an ID, a kind code, a localized name, a localized description and the current
    ''' value. The IDs are the keys GetNewConfigParams uses to read the values back, so an ID
    ''' changed here must also change there. Boolean settings are passed through
    ''' mod_settings_Get_Value_ForGrid_BOOLEAN before they are stored. Rows appear in the order they
    ''' are added here, not in ID order; for example, 32201 comes first and 32004 comes last.
    ''' </summary>
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_touch_grupe_artikli)
        Try

            'TAB 32200 - TOUCH SCREEN grupe i artikli 
            Settings_DTable.Rows.Add(32201, 2, frm_PostTouch_lbl_stat_VIEW_INDEX_main, frm_PostTouch_lbl_stat_VIEW_INDEX_desc, inObj.varConfig_Touch_VIEW_INDEX)
            Settings_DTable.Rows.Add(32202, 2, frm_PostTouch_lbl_stat_TOUCH_GRUPE_FONT_SIZE_main, frm_PostTouch_lbl_stat_TOUCH_GRUPE_FONT_SIZE_desc, inObj.varConfig_Touch_GRUPE_FONT_SIZE)
            Settings_DTable.Rows.Add(32800, 6, frm_PostTouch_lbl_stat_TOUCH_GRUPE_FONT_NAME_main, frm_PostTouch_lbl_stat_TOUCH_GRUPE_FONT_NAME_desc, inObj.varConfig_Touch_GRUPE_FONT_NAME)
            Settings_DTable.Rows.Add(32000, 4, frm_PostTouch_lbl_stat_TOUCH_GRUPE_USE_COLORS_main, frm_PostTouch_lbl_stat_TOUCH_GRUPE_USE_COLORS_desc, mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_Touch_GRUPE_USE_COLORS))

            Settings_DTable.Rows.Add(32003, 4, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_DISPLAY_ICONS_main, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_DISPLAY_ICONS_desc, mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_Touch_ARTIKLI_USE_DISPLAY_ICONS))
            Settings_DTable.Rows.Add(32001, 4, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_DISPLAY_CIJENA_main, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_DISPLAY_CIJENA_desc, mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_Touch_ARTIKLI_USE_DISPLAY_CIJENA))
            Settings_DTable.Rows.Add(32002, 4, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_USE_AUTO_KOLICINA_main, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_USE_AUTO_KOLICINA_desc, mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_Touch_ARTIKLI_USE_AUTO_KOLICINA))
            Settings_DTable.Rows.Add(32203, 2, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_USE_REDOSLIJED_main, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_USE_REDOSLIJED_desc, inObj.varConfig_Touch_ARTIKLI_USE_REDOSLIJED)
            Settings_DTable.Rows.Add(32204, 2, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_USE_COLORS_main, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_USE_COLORS_desc, inObj.varConfig_Touch_ARTIKLI_USE_COLORS_INDEX)
            Settings_DTable.Rows.Add(32004, 4, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_USE_SIZE_INDEX_main, frm_PostTouch_lbl_stat_TOUCH_ARTIKLI_USE_SIZE_INDEX_desc, mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_Touch_ARTIKLI_USE_SIZE_INDEX))


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a new object and reads each field from the grid by row ID, not by position, so
    ''' changing the row order in FillSettingsValues does not affect it. If an exception occurs
    ''' partway, the partly filled object is still returned. Fields after the failing read keep
    ''' whatever the class constructor gave them.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_touch_grupe_artikli
        Dim t_Obj As New cls_settings_touch_grupe_artikli
        Try

            ' The getter must match how the row was filled. Rows added with kind 4 are read as
            ' BOOLEAN, kind 2 as INTEGER and kind 6 (32800) as TEXT.
            t_Obj.varConfig_Touch_GRUPE_USE_COLORS = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 32000)

            t_Obj.varConfig_Touch_ARTIKLI_USE_DISPLAY_CIJENA = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 32001)
            t_Obj.varConfig_Touch_ARTIKLI_USE_AUTO_KOLICINA = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 32002)
            t_Obj.varConfig_Touch_ARTIKLI_USE_DISPLAY_ICONS = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 32003)
            t_Obj.varConfig_Touch_VIEW_INDEX = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 32201)

            t_Obj.varConfig_Touch_GRUPE_FONT_SIZE = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 32202)
            t_Obj.varConfig_Touch_ARTIKLI_USE_REDOSLIJED = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 32203)
            t_Obj.varConfig_Touch_ARTIKLI_USE_COLORS_INDEX = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 32204)
            t_Obj.varConfig_Touch_ARTIKLI_USE_SIZE_INDEX = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 32004)
            t_Obj.varConfig_Touch_GRUPE_FONT_NAME = mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 32800)


            'Return
            GetNewConfigParams = t_Obj

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760006" & vbNewLine & ex.ToString)

            Return t_Obj
        End Try
    End Function

    ''' <summary>
    ''' Does nothing when no row is active. The change flag is raised only when
    ''' mod_settings_E_D_I_T___R_O_W returns True.
    ''' </summary>
    Public Sub StartOption_IZMJENA_ODABRANE_STAVKE()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then
                    Flag_Is_Changed = True
                    ' Pushes the edited cell into the bound DataView, so a later
                    ' GetNewConfigParams reads the new value.
                    UltraGrid_Main.UpdateData()
                End If
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760007" & vbNewLine & ex.ToString)

            ' Unlike the other handlers, this one also shows the error to the user, because it
            ' runs on a direct user action.
            Dim t_msg As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            t_msg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Order matters. The grid is read first, then the global config is replaced, so other code
    ''' sees the new values at once; only then is the object serialized. A partly filled object from
    ''' GetNewConfigParams is saved as it is.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            Dim tObj As cls_settings_touch_grupe_artikli

            tObj = GetNewConfigParams()
            varConfig_TOUCH_GRUPE_ARTIKLI = tObj
            CurrentObj = varConfig_TOUCH_GRUPE_ARTIKLI
            'SERIALIZE OBJECT
            Call modFile_SaveObject_Serialized(varConfig_TOUCH_GRUPE_ARTIKLI, app_directory & "\" & str_CONFIG_FILE_NAME_TouchGroupArtikliMain)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760008" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "GUI"

    'Povecava razmake izmedju botuna na panel-button-up-down po GUI-u
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Splits the panel height evenly among four buttons with fixed gaps between them. For
        ' example, with a height of 400 and a gap of 5: 400 - 3*5 = 385, and 385 / 4 = 96.25,
        ' which becomes 96 on assignment to Integer. The tops are then 0, 101, 202 and 303.
        Try
            Dim r_razlika As Integer

            'Postoji prostora od vrha panela do podnožja - ovo su bottoni 
            'Uzmi tu visinu, oduzmi razmak izmedju botuna (Njh je uvijek 4
            Dim t_btn_num As Integer = 4
            Dim t_PanelHeight As Integer = Me.Panel_Buttons_UpDown.Height
            r_razlika = (t_PanelHeight - (t_btn_num - 1) * var_RazmakIzmedjuBotuna)
            ' The / operator yields a Double; assigning it to Integer rounds to the nearest whole
            ' number, with ties going to the even value.
            Dim t_new_BTN_HEIGHT As Integer = r_razlika / t_btn_num

            'Visina botuna
            Me.UltraButton_page_up.Height = t_new_BTN_HEIGHT
            Me.UltraButton_up.Height = t_new_BTN_HEIGHT
            Me.UltraButton_down.Height = t_new_BTN_HEIGHT
            Me.UltraButton_page_down.Height = t_new_BTN_HEIGHT

            'Razmaci u pixelima izmedju visine botuna i smjena
            'PODESAVANJE ODMAKA U PIXELIMA
            'BTN 1. Nazad na top od prozora
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)

            'Up button
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, t_new_BTN_HEIGHT + var_RazmakIzmedjuBotuna)

            'Down
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * t_new_BTN_HEIGHT + 2 * var_RazmakIzmedjuBotuna)

            'Page down
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * t_new_BTN_HEIGHT + 3 * var_RazmakIzmedjuBotuna)

            ' The last button is stretched to the panel bottom, so it absorbs the rounding
            ' remainder. In the example above, its height becomes 400 - 303 = 97.
            Me.UltraButton_page_down.Height = t_PanelHeight - Me.UltraButton_page_down.Location.Y

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs before SetAllStaticStrings in the constructor, so only styling is applied here, not
    ''' text. The PC program type hides the touch buttons and the navigation panel, shows the
    ''' F-options label and docks the grid to fill the form. Any other type shows the buttons and
    ''' panel and hides the label.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            '1. Set background color
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '2. Buttons
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_description)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lbl_F_options)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            'Napravi razliku PC - REST - 
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                'Ukloni sve bottone
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.lbl_F_options.Visible = True

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.Panel_Buttons_UpDown.Visible = False

                Me.UltraGrid_Main.Dock = DockStyle.Fill
            Else
                'Rest / zasad iste opcije kao i dice mode
                'Ukloni sve bottone
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lbl_F_options.Visible = False

                Me.Panel_Buttons_UpDown.Visible = True
            End If

            ' Grid styling is applied after the visibility and dock changes, in both branches.
            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760010" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Ultra grid settings"

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Marks the activated row as selected, so the highlight follows the keyboard and the
            ' navigation buttons.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Hides every column and makes it read-only first; only the three text columns are
            ' configured afterwards.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            ' AutoFree sizing, capped at 6 lines, lets the wrapped names and descriptions grow the
            ' row height.
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 18
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' The trailing 0, 1 and 2 are passed in the same order the three columns should
            ' appear: name, description, value.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 150, HAlign.Left, HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 230, HAlign.Left, HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 120, HAlign.Right, HAlign.Right, 2)
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760012" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Navigacija i grid"

    ''' <summary>
    ''' One handler serves all four navigation buttons. It passes the sender's Name, so renaming a
    ''' button in the designer changes what mod_ultra_grid_NavigateBtnPresseed receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click

        Try
            ' Implicit conversion from Object; this only works because the handler is wired solely
            ' to UltraButton controls.
            Dim BtnPressed As Infragistics.Win.Misc.UltraButton = sender

            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, BtnPressed.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760013" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim t_btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatches on the designer names as strings. A renamed button falls through the
            ' Select and does nothing, without raising an error.
            Select Case t_btn.Name
                Case "UltraButton_Izmjena"
                    Call StartOption_IZMJENA_ODABRANE_STAVKE()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("40760014" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
