''' <summary>
''' Shows the settings held in the global varConfig_M2PAY object as rows of a grid, lets the user
''' edit them, and writes them back. The constructor styles the form and creates an empty settings
''' table, but nothing here binds the grid: a caller must run DisplayCurrentConfig, which copies the
''' global into CurrentObj, fills the table through FillSettingsValues and binds it. Edits made with
''' the Return key or the Izmjena button set Flag_Is_Changed, and on closing that flag triggers
''' SaveNewConfigParams, which rebuilds the object from the grid by row ID, replaces the global and
''' serializes it to disk. Every method catches its own exceptions and logs them with its own
''' numeric code instead of rethrowing.
''' </summary>
Public Class frm_Service_Pod_ExtSus_Kartice_M2PAY_Rad

    ''' <summary>
    ''' The object the grid was filled from; GetNewConfigParams copies from it the fields the grid
    ''' does not show, so it must be set before any save.
    ''' </summary>
    Dim CurrentObj As cls_settings_ext_sust_kartice_m2pay_main
    Dim Settings_DTable As DataTable
    Dim Settings_DView As DataView
    ''' <summary>
    ''' Set only when an edit helper reports a change; FormClosing saves only if it is True, so
    ''' closing without edits never rewrites the config file.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False


    Public Sub New()
        Try
            ' ova poziv je potreban za dizajner forme
            InitializeComponent()
            ' dodaj sve inicijalizacije iza InitializeComponent() poziva

            'preset
            Call Display_GUI()
            ' Only an empty table is created here; it is filled and bound later by
            ' DisplayCurrentConfig.
            Settings_DTable = mod_settings_Get_Settings_DTable_Empty()
            Call SetAllStaticStrings()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847001" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Private Sub frm_Service_Pod_Rada_Narudzbe_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try


            ' Escape and Cancel only set DialogResult, and this handler still runs afterwards, so
            ' edits already made are saved even when the form is cancelled.
            If Flag_Is_Changed = True Then
                Call SaveNewConfigParams()
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_Service_Pod_Rada_Narudzbe_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' On a form shown as a dialog, setting DialogResult closes it, which raises
                ' FormClosing.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Return Then
                ' EDIT
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    ' Same edit path as the Izmjena button; UpdateData then commits the edited
                    ' cell to the bound DataView so that GetNewConfigParams reads the new value.
                    If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        UltraGrid_Main.UpdateData()
                    End If
                End If
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847003" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region "PRIVATE------------------------------------------------------------------------------------------------------------"

    Public Sub SetAllStaticStrings()
        Try

            ' The window title and the main label use the same string.
            Me.Text = frm_PostRada_M2Pay_Rad
            lbl_main.Text = frm_PostRada_M2Pay_Rad
            lbl_F_options.Text = frm_PostRada_M2Pay_Foptions

            UltraButton_Izmjena.Text = str_Btn_IZMJENA


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Must run once after the constructor and before the form is used; until then the grid has no
    ''' data source and CurrentObj is Nothing.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            'READ CURRENT VALUES
            CurrentObj = varConfig_M2PAY

            'ADD CURRENT VALUES TO DTABLE
            Call FillSettingsValues(CurrentObj)
            'FILL DVIEW
            Settings_DView = Settings_DTable.DefaultView
            'FILL GRID
            UltraGrid_Main.DataSource = Settings_DView


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847005" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Appends one row per setting. The row values are the ID, a second number, the name, the
    ''' description and the value. Rows are added, not replaced, so the table holds a single set
    ''' only if this runs once. The first value is the key GetNewConfigParams reads back by: for
    ''' example, 188001 is filled from M2Pay_ISPIS_TRANSAKCIJE_KUPAC and read back by 188001 into
    ''' the same property. A new setting needs a matching ID in both methods.
    ''' </summary>
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_ext_sust_kartice_m2pay_main)
        Try

            ' Boolean properties are passed through mod_settings_Get_Value_ForGrid_BOOLEAN before
            ' display, and are read back with the BOOLEAN grid getter.
            Settings_DTable.Rows.Add(188001, 4, frm_PostRada_M2Pay_LblStat_ISPIS_TRANSAKCIJE_KUPAC_main, frm_PostRada_M2Pay_LblStat_ISPIS_TRANSAKCIJE_KUPAC_desc, mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.M2Pay_ISPIS_TRANSAKCIJE_KUPAC))
            Settings_DTable.Rows.Add(188002, 4, frm_PostRada_M2Pay_LblStat_ISPIS_TRANSAKCIJE_TRGOVAC_main, frm_PostRada_M2Pay_LblStat_ISPIS_TRANSAKCIJE_TRGOVAC_desc, mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.M2Pay_ISPIS_TRANSAKCIJE_TRGOVAC))

            'napojnice
            Settings_DTable.Rows.Add(188200, 2, frm_PostRada_M2Pay_LblStat_KORISTENJE_NAPOJNICA_main, frm_PostRada_M2Pay_LblStat_KORISTENJE_NAPOJNICA_desc, inObj.M2Pay_KORISTENJE_NAPOJNICA)
            ' Rows appear in the order they are added, not in ID order, so 188004 is shown under
            ' 188200.
            Settings_DTable.Rows.Add(188004, 4, frm_PostRada_M2Pay_LblStat_KORISTENJE_NAPOJNICA_UNOS_NAPOJNICE_main, frm_PostRada_M2Pay_LblStat_KORISTENJE_NAPOJNICA_UNOS_NAPOJNICE_desc, mod_settings_Get_Value_ForGrid_BOOLEAN(CBool(inObj.M2Pay_KORISTENJE_NAPOJNICA_UNOS_NAPOJNICE)))
            'post 1
            Settings_DTable.Rows.Add(188201, 2, frm_PostRada_M2Pay_lbl_stat_KORISTENJE_NAPOJNICA_POSTOTAK_1_main, frm_PostRada_M2Pay_lbl_stat_KORISTENJE_NAPOJNICA_POSTOTAK_1_desc, inObj.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_1)
            Settings_DTable.Rows.Add(188202, 2, frm_PostRada_M2Pay_lbl_stat_KORISTENJE_NAPOJNICA_POSTOTAK_2_main, frm_PostRada_M2Pay_lbl_stat_KORISTENJE_NAPOJNICA_POSTOTAK_2_desc, inObj.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_2)
            Settings_DTable.Rows.Add(188203, 2, frm_PostRada_M2Pay_lbl_stat_KORISTENJE_NAPOJNICA_POSTOTAK_3_main, frm_PostRada_M2Pay_lbl_stat_KORISTENJE_NAPOJNICA_POSTOTAK_3_desc, inObj.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_3)
            Settings_DTable.Rows.Add(188204, 2, frm_PostRada_M2Pay_lbl_stat_KORISTENJE_NAPOJNICA_POSTOTAK_4_main, frm_PostRada_M2Pay_lbl_stat_KORISTENJE_NAPOJNICA_POSTOTAK_4_desc, inObj.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_4)
            Settings_DTable.Rows.Add(188205, 2, frm_PostRada_M2Pay_lbl_stat_KORISTENJE_NAPOJNICA_POSTOTAK_5_main, frm_PostRada_M2Pay_lbl_stat_KORISTENJE_NAPOJNICA_POSTOTAK_5_desc, inObj.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_5)

            Settings_DTable.Rows.Add(188400, 1, str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_1_main, str_Podes_IzgledRacuna_LblStat_TEXT_ZAVRSNI_1_desc, inObj.M2Pay_FOOTER_TEXT)


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds a new settings object from the grid and takes the fields the grid does not show from
    ''' CurrentObj. CurrentObj must already be set by DisplayCurrentConfig. If an exception occurs,
    ''' Nothing is returned.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_ext_sust_kartice_m2pay_main
        ' Created before the Try, so a failure partway through discards this half-filled object
        ' and Nothing is returned instead.
        Dim RetVal As New cls_settings_ext_sust_kartice_m2pay_main

        Try

            'PROP_1
            RetVal.M2Pay_ISPIS_TRANSAKCIJE_KUPAC = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 188001)
            RetVal.M2Pay_ISPIS_TRANSAKCIJE_TRGOVAC = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 188002)

            RetVal.M2Pay_KORISTENJE_NAPOJNICA = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188200)

            'post 1
            RetVal.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_1 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188201)
            RetVal.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_2 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188202)
            RetVal.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_3 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188203)
            RetVal.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_4 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188204)
            RetVal.M2Pay_KORISTENJE_NAPOJNICA_POSTOTAK_5 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188205)

            RetVal.M2Pay_KORISTENJE_NAPOJNICA_UNOS_NAPOJNICE = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 188004)


            'PROP_2
            RetVal.M2Pay_FOOTER_TEXT = mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 188400)

            'PROP_3


            RetVal.M2Pay_IsUsed = CurrentObj.M2Pay_IsUsed
            RetVal.M2Pay_AutoNaplata = CurrentObj.M2Pay_AutoNaplata
            RetVal.M2Pay_Placanje_ID = CurrentObj.M2Pay_Placanje_ID
            RetVal.M2Pay_Placanje_NAME = CurrentObj.M2Pay_Placanje_NAME
            RetVal.M2Pay_API_KEY_CLOUD = CurrentObj.M2Pay_API_KEY_CLOUD


            ' Copy gives the new object its own device table, so later changes to it do not reach
            ' the table still held by the old CurrentObj.
            If CurrentObj.M2Pay_Uredaji_DataTable IsNot Nothing Then
                RetVal.M2Pay_Uredaji_DataTable = CurrentObj.M2Pay_Uredaji_DataTable.Copy
            Else
                ' When there is no device table to copy, an empty one is used, so the returned
                ' object never carries Nothing in this field.
                RetVal.M2Pay_Uredaji_DataTable = mod_datatables_empty_Get_M2PAY_UREDAJI()
            End If


            Return RetVal
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847007" & vbNewLine & ex.ToString)
            Return Nothing
        End Try
    End Function
    Public Sub SaveNewConfigParams()
        Try
            Dim tmpObj As cls_settings_ext_sust_kartice_m2pay_main = GetNewConfigParams()
            ' A failed rebuild leaves both the global config and the file untouched.
            If tmpObj Is Nothing Then
                Exit Sub
            End If

            ' The global is replaced before the file write, so if serialization throws, the
            ' in-memory config is already updated but the file still holds the old values.
            varConfig_M2PAY = tmpObj
            CurrentObj = varConfig_M2PAY

            'write into xml
            Call modFile_SaveObject_Serialized(varConfig_M2PAY, app_directory & "\" & str_CONFIG_FILE_NAME_m2pay)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try
            'PODESI SVE ELEMENTE PREMA SKINU
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_main)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lbl_F_options)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            ' PC mode hides the on-screen edit, cancel and scroll buttons, shows the function-key
            ' hint label, and fills the form with the grid in a larger font. Every other program
            ' type shows the buttons and hides the label.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraButton_Izmjena.Visible = False
                UltraButton_Cancel.Visible = False

                lbl_F_options.Visible = True

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                UltraGrid_Main.Dock = DockStyle.Fill
                UltraGrid_Main.Font = New Font("Tahoma", 12, FontStyle.Bold)

            Else
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lbl_F_options.Visible = False
            End If

            ' Applied after the branch, so grid styling runs in both modes.
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847009" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the selection highlight on whichever row becomes active, including after the
            ' navigation buttons move it.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Columns not configured below stay as this helper leaves them; only the three named
            ' columns are set up here, at positions 0, 1 and 2.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            'RowSizing
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6

            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10


            ' These column keys must match the column names of the table from
            ' mod_settings_Get_Settings_DTable_Empty.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Name", str_GridHeader_NAZIV_POSTAVKE, "", 130, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Description", str_GridHeader_OPIS, "", 150, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Settings_Value", str_GridHeader_VRIJEDNOST, "", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            ' The cast works because only UltraButton click events are wired to this handler.
            Dim tmpButton As Infragistics.Win.Misc.UltraButton = sender

            ' The helper receives the button's Name, so renaming any of the four buttons changes
            ' what it gets.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tmpButton.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Izmjena.Click
        Try
            Dim tmpButton As Infragistics.Win.Misc.UltraButton = sender

            ' Dispatch is by the control Name as a string; a renamed button matches no case and
            ' its click does nothing.
            Select Case tmpButton.Name
                Case "UltraButton_Izmjena"
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        ' Same as the Return key in KeyDown: the flag is set, and the grid is
                        ' committed, only when the edit helper returns True.
                        If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If

                Case "UltraButton_Cancel"
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83847013" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
End Class
