''' <summary>
''' A settings dialog that shows four yes/no super-admin options in an Infragistics grid and, once
''' any of them is edited, saves them and ends the application when the dialog closes. The
''' constructor styles the form, sets its texts and creates an empty settings table. The caller must
''' then call DisplayCurrentConfig, which fills the table from the global varConfig_SUPER_ADMIN and
''' binds it to the grid. Edits go through StartOption_IZMJENA, reached by the Enter key or the
''' change button, which raises Flag_Is_Changed. On closing, that flag causes the values to be read
''' back from the grid by row ID, stored in the global config, serialized to disk, and the process
''' to end.
''' </summary>
Public Class frm_Service_Pod_Rada_SUPERADMIN_Osnovno
    ''' <summary>
    ''' Assigned only in SaveNewConfigParams, where it is pointed at the same value just stored in
    ''' varConfig_SUPER_ADMIN.
    ''' </summary>
    Private CurrentObj As cls_settings_sys_osnovno

    ''' <summary>
    ''' Created empty in the constructor and filled by FillSettingsValues; its DefaultView
    ''' (Settings_DView) is what the grid is bound to.
    ''' </summary>
    Dim Settings_DTable As DataTable
    Dim Settings_DView As DataView

    ''' <summary>
    ''' Set only after a row edit succeeds and never reset, so one edit is enough to make closing
    ''' save the settings and terminate the program.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings touch
    ''' designer controls. Any exception is logged and swallowed, so the form can still open partly
    ''' set up.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()

            Call Display_GUI()
            Call SetAllStaticStrings()

            ' The grid stays empty until DisplayCurrentConfig adds rows. If this table were not
            ' created, FillSettingsValues would fail and only log the error.
            Settings_DTable = mod_settings_Get_Settings_DTable_Empty()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004000" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The save runs before the message, and SaveNewConfigParams logs its own errors, so the
    ''' message and shutdown still happen even if writing fails. End stops the whole process at
    ''' once, so code after the caller's ShowDialog never runs. Refresh and DoEvents let the form
    ''' repaint after the modal message closes and before termination.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_SuperAdmin_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            If Flag_Is_Changed = True Then
                Call SaveNewConfigParams()

                Dim f As New frm_Pub_MESSAGEBOX(frm_SistPos_MsgBox_SETTINGS_CHANGED_PROGRAM_EXIT, Enum_MessageBox.MSG_INFO)
                f.ShowDialog()

                Me.Refresh()
                Application.DoEvents()
                End
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004452" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Escape only sets DialogResult to Cancel, which closes a modally shown form and fires
    ''' FormClosing. There, a pending change is still saved.
    ''' </summary>
    Private Sub frm_Service_Podesavanje_SuperAdmin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Enter Then
                Call StartOption_IZMJENA()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004002" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All captions come from global string variables, so the visible language follows whatever
    ''' those hold.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_SistPos_Caption
            Me.lbl_main.Text = frm_SistPos_Caption
            Me.lbl_description.Text = frm_SistPos_Description
            Me.lbl_F_options.Text = frm_SistPos_Foptions

            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA_POSTAVKE
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004003" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are appended to the table, not replaced, so this should run once per form instance; a
    ''' second call would list every setting twice with the same IDs.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            Call FillSettingsValues(varConfig_SUPER_ADMIN)

            ' Binding the view makes the grid raise InitializeLayout, which expects the columns
            ' Settings_Name, Settings_Description and Settings_Value to exist.
            Settings_DView = Settings_DTable.DefaultView

            UltraGrid_Main.DataSource = Settings_DView

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004004" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each row gets five values: an ID, the constant 4, a display name, a description and the
    ''' boolean converted for grid display. IDs 12012 to 12015 are the keys GetNewConfigParams uses
    ''' to read values back, so a new setting needs the same ID in both methods. If one Add throws,
    ''' the rows already added stay in the table.
    ''' </summary>
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_sys_osnovno)
        Try
            Settings_DTable.Rows.Add(12012, 4, _
                                     frm_SistPos_lbl_stat_NARUDZBE_BRISANJE_main, _
                                     frm_SistPos_lbl_stat_NARUDZBE_BRISANJE_desc, _
                                     mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.SupAdm_NARUDZBE_BRISANJE))
            Settings_DTable.Rows.Add(12013, 4, _
                                     frm_SistPos_lbl_stat_OTVORENI_RACUNI_PRISTUP_main, _
                                     frm_SistPos_lbl_stat_OTVORENI_RACUNI_PRISTUP_desc, _
                                     mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.SupAdm_OTVORENI_RACUNI_PRISTUP))
            Settings_DTable.Rows.Add(12014, 4, _
                                     frm_SistPos_lbl_stat_KALKULACIJA_ARTIKLA_UKLJUCUJE_NEAKTIVNE_ARTIKLE_main, _
                                     frm_SistPos_lbl_stat_KALKULACIJA_ARTIKLA_UKLJUCUJE_NEAKTIVNE_ARTIKLE_desc, _
                                     mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.SupAdm_KALKULACIJA_ARTIKLA_UKLJUCUJE_NEAKTIVNE_ARTIKLE))
            Settings_DTable.Rows.Add(12015, 4, _
                                     frm_SistPos_lbl_stat_LANRERA_PRIMKE_KNJIGOVODSTVENA_VERZIJA_main, _
                                     frm_SistPos_lbl_stat_LANRERA_PRIMKE_KNJIGOVODSTVENA_VERZIJA_desc, _
                                     mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.SupAdm_LANRERA_PRIMKE_KNJIGOVODSTVENA_VERZIJA))


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004005" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Values are read from the grid rows by ID, not from the config object. If a read throws, the
    ''' properties set before the failure keep their new values. The rest keep whatever a freshly
    ''' created cls_settings_sys_osnovno holds, and SaveNewConfigParams would persist that mix.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_sys_osnovno
        Dim tmpObj As New cls_settings_sys_osnovno

        Try
            With tmpObj
                .SupAdm_NARUDZBE_BRISANJE = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 12012)
                .SupAdm_OTVORENI_RACUNI_PRISTUP = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 12013)
                .SupAdm_KALKULACIJA_ARTIKLA_UKLJUCUJE_NEAKTIVNE_ARTIKLE = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 12014)
                .SupAdm_LANRERA_PRIMKE_KNJIGOVODSTVENA_VERZIJA = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 12015)
            End With

            Return tmpObj

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004006" + vbCrLf + ex.ToString)

            Return tmpObj

        End Try
    End Function

    ''' <summary>
    ''' The global config is replaced before the file is written, so the running program sees the
    ''' new values even if serialization fails. The file path is app_directory joined with
    ''' str_CONFIG_FILE_NAME_Super_Admin using a backslash.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            Dim tmpObj As cls_settings_sys_osnovno
            tmpObj = GetNewConfigParams()

            varConfig_SUPER_ADMIN = tmpObj
            CurrentObj = varConfig_SUPER_ADMIN

            Call modFile_SaveObject_Serialized(varConfig_SUPER_ADMIN, app_directory + "\" + str_CONFIG_FILE_NAME_Super_Admin)


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("34082008" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing happens without an active row or when the edit helper returns False. In that case
    ''' Flag_Is_Changed stays as it was, and closing will not save.
    ''' </summary>
    Public Sub StartOption_IZMJENA()

        Try
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) Then
                    Flag_Is_Changed = True
                    ' Commits the grid's pending edit to the bound DataTable, so the value is in
                    ' place when GetNewConfigParams reads it on close.
                    UltraGrid_Main.UpdateData()

                End If
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587224014" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The four buttons share the panel height minus three gaps. For example, with height 403 and
    ''' gap 10, CInt(373 / 4) gives 93, and the tops fall at 0, 103, 206 and 309.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim BtnNum As Integer
            Dim PanelHeight As Integer
            Dim BtnHeight As Integer

            BtnNum = 4

            PanelHeight = Panel_Buttons_UpDown.Height
            BtnHeight = CInt((PanelHeight - (BtnNum - 1) * var_RazmakIzmedjuBotuna) / BtnNum)

            Me.UltraButton_page_up.Height = BtnHeight
            Me.UltraButton_up.Height = BtnHeight
            Me.UltraButton_down.Height = BtnHeight
            Me.UltraButton_page_down.Height = BtnHeight

            Me.UltraButton_page_up.Location = New System.Drawing.Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New System.Drawing.Point(Me.UltraButton_up.Location.X, BtnHeight + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New System.Drawing.Point(Me.UltraButton_down.Location.X, 2 * BtnHeight + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New System.Drawing.Point(Me.UltraButton_page_down.Location.X, 3 * BtnHeight + 3 * var_RazmakIzmedjuBotuna)
            ' Stretches the last button to the panel bottom so rounding leaves no strip. In the
            ' example above it becomes 403 - 309 = 94 high instead of 93.
            Me.UltraButton_page_down.Height = PanelHeight - (Me.UltraButton_page_down.Location.Y)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004008" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' For the PC program type the touch buttons and navigation panel are hidden, the F-key hint
    ''' label is shown, and the grid fills the form. Any other type shows the buttons and hides the
    ''' hint. Grid styling is applied last, in both cases.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.lbl_F_options.Visible = True

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.Panel_Buttons_UpDown.Visible = False

                UltraGrid_Main.Dock = DockStyle.Fill

            Else
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lbl_F_options.Visible = False

                Me.Panel_Buttons_UpDown.Visible = True

            End If

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004010" + vbCrLf + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps selection in step with activation. If ActiveRow is Nothing here, the exception is only
    ''' logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004011" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The shared helper handles every column first, then the three named columns are set up. Each
    ''' name must match a DataTable column, or Columns.Item throws and the remaining layout steps
    ''' are skipped, with only a log entry.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            ' AutoFree sizing, capped at 6 lines, lets rows grow to fit wrapped names and
            ' descriptions.
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6

            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' Widths passed are 200, 230 and 60 for name, description and value.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 200, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Value").CellAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns.Item("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004012" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four navigation buttons. It passes the button's Name to the helper,
    ''' so renaming a button in the designer changes what it does.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_page_down.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004013" + vbCrLf + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatch relies on the designer names as strings; a name matching neither case does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Izmjena.Click, UltraButton_Cancel.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name
                Case "UltraButton_Izmjena"
                    Call StartOption_IZMJENA()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("3587004014" + vbCrLf + ex.ToString)
        End Try
    End Sub
End Class
