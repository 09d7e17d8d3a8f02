''' <summary>
''' Settings of the price level settings (varConfig_NIVO_CIJENA_POSTAVKE, cnfg file str_CONFIG_FILE_NAME_Nivo_Cijena_Postavke): which price level a representation, a person, a consumption account, an action or a specific payment type takes, and its discount. Opened from the administrator's service menu as DisplayCurrentConfig and
''' ShowDialog; ENTER (or the change button) edits the active setting, the changes are saved on closing.
''' Written from its caller as the settings forms beside it look (the grid of settings of
''' frm_Service_Pod_ExtSus_Kartice_M2PAY_Rad, its designer): the tree held the caller and the settings class
''' but not the form.
''' </summary>
Public Class frm_Service_Pod_Rest_NIVO_CIJENA_Postavke

    ''' <summary>
    ''' Holds the object the grid was filled from, taken from varConfig_NIVO_CIJENA_POSTAVKE. After
    ''' a save it is set to the new object, but GetNewConfigParams builds its result from the grid
    ''' cells alone.
    ''' </summary>
    Dim CurrentObj As cls_settings_nivo_cijena_postavke

    ''' <summary>
    ''' Empty from the constructor until DisplayCurrentConfig adds sixteen rows. Another
    ''' DisplayCurrentConfig call would add a second sixteen with the same IDs.
    ''' </summary>
    Dim Settings_DTable As DataTable
    Dim Settings_DView As DataView

    ''' <summary>
    ''' Set only by a confirmed edit and read only in FormClosing, so viewing the settings without
    ''' editing writes nothing.
    ''' </summary>
    Dim Flag_Is_Changed As Boolean = False

    ''' <summary>
    ''' Display_GUI styles controls that InitializeComponent creates, so the order matters. The
    ''' table stays empty until the caller runs DisplayCurrentConfig before ShowDialog.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Call Display_GUI()
            Settings_DTable = mod_settings_Get_Settings_DTable_Empty()
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reached on every close, Escape and the cancel button included, so confirmed edits are saved
    ''' even when the form is cancelled.
    ''' </summary>
    Private Sub frm_Service_Pod_Rest_NIVO_CIJENA_Postavke_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If Flag_Is_Changed = True Then
                Call SaveNewConfigParams()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Rest_NIVO_CIJENA_Postavke_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyCode = Keys.Escape Then
                ' Under ShowDialog, setting DialogResult closes the form and runs FormClosing.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            ElseIf e.KeyCode = Keys.Return Then
                If UltraGrid_Main.ActiveRow IsNot Nothing Then
                    ' The flag is set only when the row edit helper returns True.
                    If mod_settings_E_D_I_T___R_O_W(UltraGrid_Main.ActiveRow) = True Then
                        Flag_Is_Changed = True
                        ' UpdateData commits the edited cell into the bound table before
                        ' GetNewConfigParams reads the grid on closing.
                        UltraGrid_Main.UpdateData()
                    End If
                End If
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849003" & vbNewLine & ex.ToString)
        End Try
    End Sub

#Region "PRIVATE------------------------------------------------------------------------------------------------------------"

    ''' <summary>
    ''' Public despite the region name. The title comes from frm_Pod_Nivo_Cijena_Postavke_Caption,
    ''' and the key-hint label from frm_Pod_Nivo_Cijena_Postavke_Foptions, the hint constant the
    ''' other settings forms also use.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Pod_Nivo_Cijena_Postavke_Caption
            lbl_main.Text = frm_Pod_Nivo_Cijena_Postavke_Caption
            lbl_F_options.Text = frm_Pod_Nivo_Cijena_Postavke_Foptions
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A Nothing global is shown as a new default object and stays Nothing until a save replaces
    ''' it. Binding after the rows are in lets the grid raise InitializeLayout on complete data.
    ''' </summary>
    Public Sub DisplayCurrentConfig()
        Try
            CurrentObj = varConfig_NIVO_CIJENA_POSTAVKE
            If CurrentObj Is Nothing Then CurrentObj = New cls_settings_nivo_cijena_postavke
            Call FillSettingsValues(CurrentObj)
            Settings_DView = Settings_DTable.DefaultView
            UltraGrid_Main.DataSource = Settings_DView
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each row holds ID, kind, name, description and current value, in the column order of the
    ''' table from mod_settings_Get_Settings_DTable_Empty. The kind matches the getter used on
    ''' read-back: 4 goes with the BOOLEAN getter and 2 with the INTEGER getter. A new row therefore
    ''' needs a matching pair here and in GetNewConfigParams.
    ''' </summary>
    Public Sub FillSettingsValues(ByVal inObj As cls_settings_nivo_cijena_postavke)
        Try
            ' The boolean passes through mod_settings_Get_Value_ForGrid_BOOLEAN on the way in and
            ' mod_settings_Get_GridValue_BOOLEAN_By_ID on the way out, so these two conversions
            ' must stay paired.
            Settings_DTable.Rows.Add(188601, 4, "Reprezentacija - obavezan odabir osobe", "Kod računa reprezentacije obavezan je odabir osobe.", mod_settings_Get_Value_ForGrid_BOOLEAN(inObj.varConfig_REPREZENTACIJA_OBAVEZAN_ODABIR_OSOBE))
            ' This row and the next two take their name and description from string constants,
            ' while the other rows use literal text.
            Settings_DTable.Rows.Add(188602, 2, frm_Pod_Nivo_Cijena_lbl_stat_REPREZENTACIJA_AUTO_POPUSTNE_CIJENE_main, frm_Pod_Nivo_Cijena_lbl_stat_REPREZENTACIJA_AUTO_POPUSTNE_CIJENE_desc, inObj.varConfig_RACUN_REPREZENTACIJA_POPUST_INDEX)
            Settings_DTable.Rows.Add(188603, 2, frm_Pod_Nivo_Cijena_lbl_stat_PREZENTACIJA_AUTO_POPUST_main, frm_Pod_Nivo_Cijena_lbl_stat_PREZENTACIJA_AUTO_POPUST_desc, inObj.varConfig_RACUN_REPREZENTACIJA_POPUST_POSTOTAK)
            Settings_DTable.Rows.Add(188604, 2, frm_Pod_Nivo_Cijena_lbl_stat_OSOBA_POPUST_INDEX_main, frm_Pod_Nivo_Cijena_lbl_stat_OSOBA_POPUST_INDEX_desc, inObj.varConfig_RACUN_OSOBA_POPUST_INDEX)
            ' The literal descriptions state level 0 as the basic price and 1 to 3 as the discount
            ' levels. This form passes the integer through as read, without checking that range.
            Settings_DTable.Rows.Add(188605, 2, "Konzumacija - nivo cijena osobe", "Nivo cijena (0 - osnovna, 1 - 3 popustne) za konzumaciju osobe.", inObj.varConfig_KONZUMACIJA_OSOBA_POPUST_INDEX)
            Settings_DTable.Rows.Add(188606, 2, "Akcija - automatsko učitavanje popustnih cijena", "Nivo cijena (0 - osnovna, 1 - 3 popustne) koji akcija učitava.", inObj.varConfig_AKCIJA_AUTO_UCITAVANJA_POPUSTIH_CIJENA1)
            Settings_DTable.Rows.Add(188607, 2, "Akcija - popust na naručene artikle", "Nivo cijena (0 - osnovna, 1 - 3 popustne) naručenih artikala u akciji.", inObj.varConfig_AKCIJA_AUTO_POPUST_NARUCENI_ARTIKLI)
            ' The three specific payments use IDs 1886n1, 1886n2 and 1886n3 for payment n: payment
            ' type ID, price level and percent. So 188622 is the price level of payment 2. The
            ' description shows -1 as no payment type.
            Settings_DTable.Rows.Add(188611, 2, "Specifično plaćanje 1 - ID vrste plaćanja", "Vrsta plaćanja (ID) s vlastitim nivoom cijena, -1 bez.", inObj.varConfig_SPECIFICNO_PLACANJE_ID)
            Settings_DTable.Rows.Add(188612, 2, "Specifično plaćanje 1 - nivo cijena", "Nivo cijena (0 - osnovna, 1 - 3 popustne).", inObj.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX)
            ' Percentages are read back with the INTEGER getter: a cell holding 15 stores 15 in
            ' varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK.
            Settings_DTable.Rows.Add(188613, 2, "Specifično plaćanje 1 - popust %", "Postotak popusta.", inObj.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK)
            Settings_DTable.Rows.Add(188621, 2, "Specifično plaćanje 2 - ID vrste plaćanja", "Vrsta plaćanja (ID) s vlastitim nivoom cijena, -1 bez.", inObj.varConfig_SPECIFICNO_PLACANJE_ID_2)
            Settings_DTable.Rows.Add(188622, 2, "Specifično plaćanje 2 - nivo cijena", "Nivo cijena (0 - osnovna, 1 - 3 popustne).", inObj.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_2)
            Settings_DTable.Rows.Add(188623, 2, "Specifično plaćanje 2 - popust %", "Postotak popusta.", inObj.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_2)
            Settings_DTable.Rows.Add(188631, 2, "Specifično plaćanje 3 - ID vrste plaćanja", "Vrsta plaćanja (ID) s vlastitim nivoom cijena, -1 bez.", inObj.varConfig_SPECIFICNO_PLACANJE_ID_3)
            Settings_DTable.Rows.Add(188632, 2, "Specifično plaćanje 3 - nivo cijena", "Nivo cijena (0 - osnovna, 1 - 3 popustne).", inObj.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_3)
            Settings_DTable.Rows.Add(188633, 2, "Specifično plaćanje 3 - popust %", "Postotak popusta.", inObj.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_3)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh object from the grid by row ID. Each line must use the same ID, property and
    ''' getter kind as the matching row in FillSettingsValues, or a value lands in the wrong
    ''' setting.
    ''' </summary>
    Public Function GetNewConfigParams() As cls_settings_nivo_cijena_postavke
        Dim RetVal As New cls_settings_nivo_cijena_postavke
        Try
            ' 188601 is the only row read with the BOOLEAN getter, matching its kind 4.
            RetVal.varConfig_REPREZENTACIJA_OBAVEZAN_ODABIR_OSOBE = mod_settings_Get_GridValue_BOOLEAN_By_ID(UltraGrid_Main, 188601)
            RetVal.varConfig_RACUN_REPREZENTACIJA_POPUST_INDEX = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188602)
            RetVal.varConfig_RACUN_REPREZENTACIJA_POPUST_POSTOTAK = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188603)
            RetVal.varConfig_RACUN_OSOBA_POPUST_INDEX = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188604)
            RetVal.varConfig_KONZUMACIJA_OSOBA_POPUST_INDEX = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188605)
            RetVal.varConfig_AKCIJA_AUTO_UCITAVANJA_POPUSTIH_CIJENA1 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188606)
            RetVal.varConfig_AKCIJA_AUTO_POPUST_NARUCENI_ARTIKLI = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188607)
            ' The payment rows are read in the same n1, n2, n3 order per payment as they were
            ' added.
            RetVal.varConfig_SPECIFICNO_PLACANJE_ID = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188611)
            RetVal.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188612)
            RetVal.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188613)
            RetVal.varConfig_SPECIFICNO_PLACANJE_ID_2 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188621)
            RetVal.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_2 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188622)
            RetVal.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_2 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188623)
            RetVal.varConfig_SPECIFICNO_PLACANJE_ID_3 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188631)
            RetVal.varConfig_SPECIFICNO_PLACANJE_POPUST_INDEX_3 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188632)
            RetVal.varConfig_SPECIFICNO_PLACANJE_POPUST_POSTOTAK_3 = mod_settings_Get_GridValue_INTEGER_By_ID(UltraGrid_Main, 188633)
            Return RetVal
        Catch ex As Exception
            ' After an exception, the returned object has the values read so far and class
            ' defaults for the rest, and SaveNewConfigParams stores it like any other result.
            Call mod_log_ErrorFileWrite("83849007" & vbNewLine & ex.ToString)
            Return RetVal
        End Try
    End Function

    ''' <summary>
    ''' The global is replaced before str_CONFIG_FILE_NAME_Nivo_Cijena_Postavke in app_directory is
    ''' written. A failed write leaves the running program on the new settings while the file may
    ''' not hold them.
    ''' </summary>
    Public Sub SaveNewConfigParams()
        Try
            varConfig_NIVO_CIJENA_POSTAVKE = GetNewConfigParams()
            CurrentObj = varConfig_NIVO_CIJENA_POSTAVKE
            Call modFile_SaveObject_Serialized(varConfig_NIVO_CIJENA_POSTAVKE, app_directory & "\" & str_CONFIG_FILE_NAME_Nivo_Cijena_Postavke)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All six buttons get the skin before the layout is chosen, so each is styled whichever set is
    ''' shown.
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
                ' Off PC, editing, cancelling and scrolling go through the touch buttons, so the
                ' key-hint label is hidden.
                UltraButton_Izmjena.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lbl_F_options.Visible = False
            End If

            ' The grid styling comes after the PC branch has set the grid's dock and font.
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849009" & vbNewLine & ex.ToString)
        End Try

    End Sub
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the selection highlight on the row reached by keys or navigation buttons.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849010" & vbNewLine & ex.ToString)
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
            ' Rows grow with wrapped text up to six lines, which lets the longer literal names and
            ' descriptions fit without wider columns.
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
            Call mod_log_ErrorFileWrite("83849011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            ' The cast holds since only the four navigation buttons are wired to this handler.
            Dim tmpButton As Infragistics.Win.Misc.UltraButton = sender

            ' The button Name is passed on, so renaming a navigation button changes what it does.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tmpButton.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The edit case mirrors the ENTER branch of KeyDown. Change both together so touch and
    ''' keyboard edits set the flag and commit alike.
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
                    ' Only closes the form; FormClosing still saves edits confirmed earlier.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("83849013" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region
End Class
