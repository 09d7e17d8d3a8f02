''' <summary>
''' A settings form that shows the current skin and button style and lets the user change either
''' one. The constructor styles the controls, sets the captions, and builds the skin table, in that
''' order. SetData must then bind that table to the grid and fill the labels with the current
''' values. Keys (Enter, F5, Escape) and the on-screen buttons lead to the same two change routines.
''' Each routine updates the shared varConfig_SKIN object, serializes it to the skin config file,
''' and calls Display_GUI on a fixed set of shared forms. On the PC program type, the touch buttons
''' are hidden and F-key hints are shown; on other types it is the reverse.
''' </summary>
Public Class frm_Service_Pod_Dod_SKINOVI
    ''' <summary>
    ''' Built once in the constructor, with localized names taken at that moment. SetData binds it
    ''' to the grid and GetSkinName_ByID searches it. It stays Nothing until the constructor reaches
    ''' the last step, so neither of those methods can run earlier.
    ''' </summary>
    Private Skins_DTable As DataTable

    Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            Call Display_GUI()
            Call SetAllStaticStrings()
            ' Built after the styling and captions. Each step's exception is logged with its own
            ' code and not rethrown, so the form is still created if one step fails.
            Skins_DTable = GetDatatable_SKIN_OPTIONS()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("53120000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Keyboard equivalents of the on-screen buttons. Enter changes the skin to the grid's active
    ''' row, F5 opens the button-type list, and Escape sets Cancel, which closes the form when it is
    ''' shown as a dialog.
    ''' </summary>
    Private Sub frm_settings_Skins_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    Call StartOption_IZMJENI_SKIN()
                Case Keys.F5 : Call StartOption_IZMJENI_VRSTA_BOTUNA()
                Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("53120002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub SetAllStaticStrings()
        Try
            Me.Text = mod_LANGUAGE.frm_Skin_Caption
            lbl_description.Text = mod_LANGUAGE.frm_Skin_Description
            lbl_stat_1.Text = mod_LANGUAGE.frm_Skin_Stat_1
            lbl_stat_3.Text = mod_LANGUAGE.frm_Skin_Stat_3
            btn_izmjeni_skin.Text = mod_LANGUAGE.str_Btn_IZMJENI_SKIN
            btn_izmjeni_botune.Text = mod_LANGUAGE.str_Btn_IZMJENI_VRSTU_BOTUNA
            lab_F_options_1.Text = mod_LANGUAGE.frm_Skin_Stat_Foptions_1
            lab_F_options_2.Text = mod_LANGUAGE.frm_Skin_Stat_Foptions_2

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("53120003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Expects the constructor to have built Skins_DTable. A skin index with no matching row leaves
    ''' the name label empty. The ID label holds the index as text, which StartOption_IZMJENI_SKIN
    ''' later parses to detect a change.
    ''' </summary>
    Public Sub SetData(ByVal SkinObj As cls_settings_skins)
        Try
            UltraGrid_Main.DataSource = Skins_DTable

            Dim var_sel_SkinName As String = GetSkinName_ByID(SkinObj.var_CONFIG_SkinIndex)
            lbl_skin_name.Text = var_sel_SkinName
            lbl_skin_ID.Text = SkinObj.var_CONFIG_SkinIndex

            ' These names must match the rows of GetDatatable_BUTTON_TYPES. An index outside 0 to
            ' 6 leaves the label with whatever text it already had.
            Select Case SkinObj.var_CONFIG_ButtonIndex
                Case 0 : lbl_vrsta_botuna.Text = "Default"
                Case 1 : lbl_vrsta_botuna.Text = "WindowsVistaToolbarButton"
                Case 2 : lbl_vrsta_botuna.Text = "WindowsVistaButton"
                Case 3 : lbl_vrsta_botuna.Text = "ScenicRibbonButton"
                Case 4 : lbl_vrsta_botuna.Text = "Flat"
                Case 5 : lbl_vrsta_botuna.Text = "ButtonSoftExtended"
                Case 6 : lbl_vrsta_botuna.Text = "PopupSoft"
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("53120004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' IDs 1 to 5 are the values stored in var_CONFIG_SkinIndex and passed to the skin color
    ''' functions, so they must stay fixed; only the displayed names are localized.
    ''' </summary>
    Public Function GetDatatable_SKIN_OPTIONS() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("SkinID", Type.GetType("System.Int32"))
        dt.Columns.Add("SkinName", Type.GetType("System.String"))

        'podaci
        dt.Rows.Add(1, mod_LANGUAGE.frm_Skin_GridVal_PLAVA)
        dt.Rows.Add(2, mod_LANGUAGE.frm_Skin_GridVal_NARANCASTA)
        dt.Rows.Add(3, mod_LANGUAGE.frm_Skin_GridVal_CRVENA)
        dt.Rows.Add(4, mod_LANGUAGE.frm_Skin_GridVal_ZELENA)
        dt.Rows.Add(5, mod_LANGUAGE.frm_Skin_GridVal_CRNA)

        Return dt
    End Function

    ''' <summary>
    ''' StartOption_IZMJENI_VRSTA_BOTUNA reads the selected row's cells by the column names "ID" and
    ''' "Name", so renaming a column breaks that lookup.
    ''' </summary>
    Public Function GetDatatable_BUTTON_TYPES() As DataTable
        Dim dt As New DataTable
        dt.Columns.Add("ID", Type.GetType("System.Int32"))
        dt.Columns.Add("Name", Type.GetType("System.String"))

        'podaci
        dt.Rows.Add(0, "Default")
        dt.Rows.Add(1, "WindowsVistaToolbarButton")
        dt.Rows.Add(2, "WindowsVistaButton")
        dt.Rows.Add(3, "ScenicRibbonButton")
        dt.Rows.Add(4, "Flat")
        dt.Rows.Add(5, "ButtonSoftExtended")
        dt.Rows.Add(6, "PopupSoft")

        Return dt
    End Function

    ''' <summary>
    ''' Linear search where the first matching SkinID wins. For example, inID 3 stops at row index 2
    ''' and returns the CRVENA caption. An ID with no row returns the empty default.
    ''' </summary>
    Public Function GetSkinName_ByID(ByVal inID As Integer) As String

        Dim intCnt As Integer
        Dim Numrows As Integer

        'INIT
        Numrows = Skins_DTable.Rows.Count

        GetSkinName_ByID = ""

        For intCnt = 0 To Numrows - 1
            If mod_convert_data_DB_To_APP_Get_INTEGER(Skins_DTable.Rows(intCnt)("SkinID")) = inID Then
                GetSkinName_ByID = mod_convert_data_DB_To_APP_Get_TEXT(Skins_DTable.Rows(intCnt)("SkinName"))
                Exit For
            End If
        Next intCnt
    End Function

    ''' <summary>
    ''' Reads colors from the shared ObjSkin_FORMS. The skin change calls this again only after
    ''' ObjSkin_FORMS is replaced, so the form repaints in the new colors.
    ''' </summary>
    Public Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_skin_name)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_vrsta_botuna)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_skin_ID)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_izmjeni_skin)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_izmjeni_botune)
            Call SET_GUI_FORMS_ULTRA_BUTTON(btn_exit)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' PC mode expects keyboard use: the grid fills the form, the touch buttons are hidden,
            ' and the F-key hint labels are shown. Every other program type gets the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill

                btn_izmjeni_skin.Visible = False
                btn_izmjeni_botune.Visible = False
                btn_exit.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else

                btn_izmjeni_skin.Visible = True
                btn_izmjeni_botune.Visible = True
                btn_exit.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("53120005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the selection highlight on the row that keyboard or button navigation made active.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("53120009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Hides every column and then shows only SkinName, 260 wide and left aligned. SkinID stays in
    ''' the bound data, so StartOption_IZMJENI_SKIN can still read it from the active row.
    ''' </summary>
    Private Sub UltraGrid_ChooseList_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            '----INIT
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "SkinName", "", "", 260, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("53120010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The four navigation buttons share this handler. It passes the clicked control's Name to the
    ''' grid helper, so those control names are part of the contract with it.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            Dim obj_UltraButton As Infragistics.Win.Misc.UltraButton
            obj_UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, obj_UltraButton.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("53120008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatch works by matching control Name strings, so these literals must match the designer
    ''' names of the buttons.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_izmjeni_skin.Click, btn_izmjeni_botune.Click, btn_exit.Click
        Try
            Dim obj_UltraButton As Infragistics.Win.Misc.UltraButton
            obj_UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case obj_UltraButton.Name
                Case "btn_izmjeni_skin" : Call StartOption_IZMJENI_SKIN()
                Case "btn_izmjeni_botune" : Call StartOption_IZMJENI_VRSTA_BOTUNA()
                Case "btn_exit" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("53120009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Confirms with the user before changing the skin, then saves and repaints everything. For
    ''' example, the label shows 1 and the active row has ID 4: the IDs differ, so the question is
    ''' asked, and OK stores 4. Choosing the skin already in use does nothing.
    ''' </summary>
    Public Sub StartOption_IZMJENI_SKIN()
        Try
            '----Resursi

            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim sel_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("SkinID").Value)
            Dim sel_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("SkinName").Value)

            ' Compares against the ID label, not the config object, so SetData must have filled
            ' the label beforehand.
            If CDbl(lbl_skin_ID.Text) <> sel_ID Then

                Dim msg_1 As String = mod_LANGUAGE.frm_Skin_MsgBox_AskToChangeSkin
                Dim fMsgBox As New frm_Pub_MESSAGEBOX(msg_1, Enum_MessageBox.MSG_QUESTION)
                fMsgBox.ShowDialog()
                ' Repaints this form right after the question dialog closes, before the heavier
                ' work below runs.
                Call Me.Refresh()
                Application.DoEvents()

                If fMsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                    '----Display data---
                    lbl_skin_name.Text = sel_Name
                    lbl_skin_ID.Text = sel_ID

                    ' Writes to the shared varConfig_SKIN rather than to the object that was
                    ' passed to SetData.
                    varConfig_SKIN.var_CONFIG_SkinIndex = sel_ID

                    ' Saves the whole object, so the button index is written again with its
                    ' current value.
                    Call modFile_SaveObject_Serialized(varConfig_SKIN, app_directory & "\" & str_CONFIG_FILE_NAME_Skin)

                    ' Both skin objects must be replaced before the Display_GUI calls below,
                    ' because those calls read the new colors from them.
                    ObjSkin_UC = mod_skin_colors_GetSkin_UC_Main(varConfig_SKIN.var_CONFIG_SkinIndex)
                    ObjSkin_FORMS = mod_skin_colors_GetSkin_Forms(varConfig_SKIN.var_CONFIG_SkinIndex)

                    'Update GUI
                    Call Display_GUI()
                    ' A form added later that should follow the skin has to be added both here and
                    ' in StartOption_IZMJENI_VRSTA_BOTUNA.
                    Call memFrm_Artikli.Display_GUI()
                    Call memFrm_Calculator.Display_GUI()
                    Call memFrm_Calendar.Display_GUI()
                    Call memFrm_Izvj_SelectDay.Display_GUI()
                    Call memFrm_Izvj_SelectPeriod.Display_GUI()
                    Call memFrm_Izvj_SelectPeriod_WithTime.Display_GUI()
                    Call memFrm_Touch_Keyboard_NUMBER.Display_GUI()
                    Call memFrm_Touch_Keyboard_FULL.Display_GUI()
                    Call memfrm_frmMain.DisplayGUI()
                    Call memfrm_frmMain.DisplayFiskalizacijaInfo()
                End If
            End If

        Catch ex As Exception
            '----Error handling
            Dim msg_1 As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            ' Shows the user a message built from the exception, in addition to logging it under
            ' this method's code.
            Dim fMsgBox As New frm_Pub_MESSAGEBOX(msg_1, Enum_MessageBox.MSG_ERROR)
            fMsgBox.ShowDialog()
            Call mod_log_ErrorFileWrite("53120011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Picks a button style from a small list dialog, saves it if it differs, and repaints the same
    ''' forms as a skin change. For example, if the current index is 0 and the user picks "Flat", ID
    ''' 4 is stored. No confirmation is asked, and the skin color objects are not rebuilt.
    ''' </summary>
    Public Sub StartOption_IZMJENI_VRSTA_BOTUNA()
        Try
            Dim frmSelectList As New frm_Pub_LIST_SELECT_SMALL
            ' Tells the shared list form which kind of list it is showing.
            frmSelectList.enum_CurFormSelectListSmall = Enum_SelectListSmall.VRSTA_BOTUNA_GUI
            Dim dtButtonTypes As DataTable = GetDatatable_BUTTON_TYPES()
            frmSelectList.SetData(dtButtonTypes)
            frmSelectList.ShowDialog()

            If frmSelectList.DialogResult = Windows.Forms.DialogResult.OK Then

                ' sel_SortByRow is the row the list form reports as chosen; this line relies on it
                ' being set when the result is OK.
                Dim sel_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(frmSelectList.sel_SortByRow.Cells("ID").Value)
                Dim sel_Name As String = mod_convert_data_DB_To_APP_Get_TEXT(frmSelectList.sel_SortByRow.Cells("Name").Value)

                ' Compares against the config value itself, unlike the skin change, which uses the
                ' label.
                If varConfig_SKIN.var_CONFIG_ButtonIndex <> sel_ID Then
                    '----Display data---
                    lbl_vrsta_botuna.Text = sel_Name

                    '----Write data to disk
                    varConfig_SKIN.var_CONFIG_ButtonIndex = sel_ID
                    ' Persists the new index right away, so it survives a restart.
                    Call modFile_SaveObject_Serialized(varConfig_SKIN, app_directory & "\" & str_CONFIG_FILE_NAME_Skin)

                    'Update GUI
                    Call Display_GUI()
                    ' Repaints the same fixed set of forms as the skin change does; only the
                    ' button index has changed.
                    Call memFrm_Artikli.Display_GUI()
                    Call memFrm_Calculator.Display_GUI()
                    Call memFrm_Calendar.Display_GUI()
                    Call memFrm_Izvj_SelectDay.Display_GUI()
                    Call memFrm_Izvj_SelectPeriod.Display_GUI()
                    Call memFrm_Izvj_SelectPeriod_WithTime.Display_GUI()
                    Call memFrm_Touch_Keyboard_NUMBER.Display_GUI()
                    Call memFrm_Touch_Keyboard_FULL.Display_GUI()
                    Call memfrm_frmMain.DisplayGUI()
                    Call memfrm_frmMain.DisplayFiskalizacijaInfo()
                End If
            End If

        Catch ex As Exception
            '----Error handling
            Dim msg_1 As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim fMsgBox As New frm_Pub_MESSAGEBOX(msg_1, Enum_MessageBox.MSG_ERROR)
            fMsgBox.ShowDialog()
            ' Logged under a code of its own, which separates it from the skin-change failures.
            Call mod_log_ErrorFileWrite("53120021" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
