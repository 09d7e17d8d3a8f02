''' <summary>
''' Settings of the names of the three price levels (varConfig_NIVO_CIJENA_OPIS, cnfg file str_CONFIG_FILE_NAME_Nivo_Cijena_Opis), which the bill screens show for the discount prices. Opened from the administrator's service menu as DisplayCurrentConfig and
''' ShowDialog; ENTER (or the change button) edits the active setting, the changes are saved on closing.
''' Written from its caller as the settings forms beside it look (the grid of settings of
''' frm_Service_Pod_ExtSus_Kartice_M2PAY_Rad, its designer): the tree held the caller and the settings class
''' but not the form.
''' </summary>
Public Class frm_Service_Pod_Rest_NIVO_CIJENA_Nazivi

    ''' <summary>
    ''' Holds the object the grid was filled from, taken from the global varConfig_NIVO_CIJENA_OPIS.
    ''' After a save it is set to the new object, while the saved values themselves come from the
    ''' grid cells.
    ''' </summary>
    Dim CurrentObj As cls_settings_nivo_cijena_nazivi

    ''' <summary>
    ''' Empty from the constructor until DisplayCurrentConfig adds the three rows. A second
    ''' DisplayCurrentConfig call would add three more with the same IDs.
    ''' </summary>
    Dim Settings_DTable As DataTable
    Dim Settings_DView As DataView

    ''' <summary>
    ''' Only a confirmed edit sets this, and FormClosing reads it to decide whether the names are
    ''' saved at all.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False

    ''' <summary>
    ''' Display_GUI needs the controls from InitializeComponent. The table stays empty until
    ''' DisplayCurrentConfig, which the caller must run before ShowDialog.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Call Display_GUI()
            Settings_DTable = mod_settings_Get_Settings_DTable_Empty()
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every way of closing ends here, Escape and the cancel button included, so confirmed edits
    ''' are saved even after a cancel.
    ''' </summary>
    Private Sub frm_Service_Pod_Rest_NIVO_CIJENA_Nazivi_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Flag_Is_Changed = True Then
                Call SaveNewConfigParams()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Rest_NIVO_CIJENA_Nazivi_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Under ShowDialog, setting DialogResult closes the form through FormClosing.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Return Then
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    ' Only a True result from the row edit helper marks the form changed; a row
                    ' reported as unchanged leaves the flag as it was.
                    If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        ' UpdateData commits the edited cell into the bound table before
                        ' GetNewConfigParams reads it on closing.
                        UltraGrid_Main.UpdateData()
                    End If
                End If
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "PRIVATE------------------------------------------------------------------------------------------------------------"

    ''' <summary>
    ''' The caption and title are literal text here rather than shared string constants, so they do
    ''' not follow changes to those constants. The key-hint label uses the constant of the price
    ''' level settings form.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = "NAZIVI NIVOA CIJENA"
            lbl_main.Text = "NAZIVI NIVOA CIJENA"
            lbl_F_options.Text = frm_Pod_Nivo_Cijena_Postavke_Foptions
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' When the global is Nothing, the grid shows a new default object, and the global stays
    ''' Nothing until a save replaces it. Binding after the rows are added makes the grid raise
    ''' InitializeLayout on complete data.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            CurrentObj = varConfig_NIVO_CIJENA_OPIS
            If CurrentObj Is Nothing Then CurrentObj = New cls_settings_nivo_cijena_nazivi
            Call FillSettingsValues(CurrentObj)
            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Row n of the three carries ID 18850n, the value 1, a literal name and description, and
    ''' Nivo_POPUST_n_Description. The positional values follow the column order of the table from
    ''' mod_settings_Get_Settings_DTable_Empty, and the value 1 pairs with the TEXT getter used on
    ''' read-back.
    ''' </summary>
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_nivo_cijena_nazivi)
        Try
            Settings_DTable.Rows.Add(188501, 1, "Naziv nivoa cijena 1", "Naziv prve popustne cijene.", inObj.Nivo_POPUST_1_Description)
            Settings_DTable.Rows.Add(188502, 1, "Naziv nivoa cijena 2", "Naziv druge popustne cijene.", inObj.Nivo_POPUST_2_Description)
            Settings_DTable.Rows.Add(188503, 1, "Naziv nivoa cijena 3", "Naziv treće popustne cijene.", inObj.Nivo_POPUST_3_Description)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the three names back from the grid by ID into a fresh object, so editing row 188502
    ''' changes Nivo_POPUST_2_Description on save. IDs and properties must pair the same way as in
    ''' FillSettingsValues.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_nivo_cijena_nazivi
        Dim RetVal As New cls_settings_nivo_cijena_nazivi
        Try
            RetVal.Nivo_POPUST_1_Description = mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 188501)
            RetVal.Nivo_POPUST_2_Description = mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 188502)
            RetVal.Nivo_POPUST_3_Description = mod_settings_Get_GridValue_TEXT_By_ID(UltraGrid_Main, 188503)
            Return RetVal
        Catch ex As Exception
            ' On an exception, the returned object keeps the names read so far and class defaults
            ' for the others, and it is still saved.
            Call mod_log_ErrorFileWrite("83848007" & vbNewLine & ex.ToString)
            Return RetVal
        End Try
    End Function

    ''' <summary>
    ''' The global is replaced before the file str_CONFIG_FILE_NAME_Nivo_Cijena_Opis in
    ''' app_directory is written. A failed write leaves the running program on the new names while
    ''' the file may not hold them.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            varConfig_NIVO_CIJENA_OPIS = GetNewConfigParams()
            CurrentObj = varConfig_NIVO_CIJENA_OPIS
            Call modFile_SaveObject_Serialized(varConfig_NIVO_CIJENA_OPIS, app_directory & "\" & str_CONFIG_FILE_NAME_Nivo_Cijena_Opis)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The six buttons are styled before the layout choice, so each is styled whichever set ends up
    ''' visible.
    ''' </summary>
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


            ' On PC the touch buttons are hidden and the key hints are shown instead. The grid
            ' fills the panel so it also covers the space left by the hidden navigation buttons.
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
                ' Off PC, the touch buttons take over editing, cancelling and scrolling, so the
                ' key-hint label is hidden.
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lbl_F_options.Visible = False
            End If

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848009" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the selection highlight on the row reached by keys or navigation buttons.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' All columns are hidden first, then only these three are set up. The column names
            ' must match the table from mod_settings_Get_Settings_DTable_Empty.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            'RowSizing
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            ' Rows grow to fit wrapped text up to six lines, so a long level name or description
            ' can show without widening columns.
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 6

            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10


            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Name").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Description").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Settings_Value").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' The widths 130, 150 and 100 act as proportions, because the designer sets
            ' ResizeAllColumns and the columns are stretched to the grid width.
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
            Call mod_log_ErrorFileWrite("83848011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            ' The cast holds because only the four navigation buttons are wired to this handler.
            Dim tmpButton As Infragistics.Win.Misc.UltraButton = sender

            ' The button Name is passed on, so renaming a navigation button changes what it does.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tmpButton.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The edit case mirrors the ENTER branch of KeyDown. Keep both alike so touch and keyboard
    ''' edits set the flag and commit the same way.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Izmjena.Click
        Try
            Dim tmpButton As Infragistics.Win.Misc.UltraButton = sender

            ' The cases match control names, so renaming either button stops its action.
            Select Case tmpButton.Name
                Case "UltraButton_Izmjena"
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                            Flag_Is_Changed = True
                            UltraGrid_Main.UpdateData()
                        End If
                    End If

                Case "UltraButton_Cancel"
                    ' Only closes the form; FormClosing still saves any edit confirmed before.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83848013" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
End Class
