' Shows the touch-screen groups in a grid and lets the user add, edit and delete groups and open a
' group's article list. PC builds use F-keys and touch builds use on-screen buttons. The caller
' must pass a DataTable to FillGridWithData first; the grid then binds to that table's
' DefaultView, sorted by gt_order_index. Each action reads the active grid row into a
' cls_osn_GRUPA_TOUCH_SCREEN_Item and hands it to a modal child form. On OK the returned values
' are written back into the view or row in memory, without reloading. After any change to rows,
' RedisplayGridForeColor and the caption count must be refreshed by hand.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Osnovno_GRUPE_TOUCH_List

#Region "Properties"

    ''' <summary>
    ''' Set in FillGridWithData and used later by the add action for AddNew, the group limit and the
    ''' caption count. Until FillGridWithData runs it is Nothing, so an add attempt throws and ends
    ''' in the catch block's error message.
    ''' </summary>
    Dim Var_CurrentDataView As DataView
    Dim Var_CurrentDataTable As DataTable
    ''' <summary>
    ''' Limit checked only when adding. With 40, adding is refused once the view already holds 40
    ''' rows, because the check is Count &gt; 39.
    ''' </summary>
    Dim MaxNumberOfGroups As Integer = 40

#End Region

#Region "Init"

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings set
    ''' properties on the designer-created controls. Any failure is only logged with its code, so
    ''' the form is still created.
    ''' </summary>
    Public Sub New()

        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            'Init vars for DPI dependent Gui
            Display_GUI()

            '' Translate
            SetAllStaticStrings()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840000" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The F5, F6 and F8 keys and Enter call the same routines as the touch buttons. Escape closes
    ''' the modal form with OK, while the Cancel button closes it with Cancel, so a caller checking
    ''' the result sees different values for the two ways out.
    ''' </summary>
    Private Sub frm_touch_screen_grupe_artikala_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Global.System.Windows.Forms.Keys.F5
                    StartOption_UNOS_GRUPE()

                Case Global.System.Windows.Forms.Keys.F6
                    StartOption_IZMJENA_GRUPE()

                Case Global.System.Windows.Forms.Keys.F8
                    StartOption_BRISANJE_GRUPE()

                Case Global.System.Windows.Forms.Keys.F10
                    ' KALKULATOR
                    mod_STARTUP.memFrm_Calculator.ShowDialog()

                Case Global.System.Windows.Forms.Keys.F11
                    ' KALENDAR
                    mod_STARTUP.memFrm_Calendar.ShowDialog()

                Case Global.System.Windows.Forms.Keys.Enter
                    StartOption_LISTA_ARTIKALA_GRUPE()

                Case Global.System.Windows.Forms.Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.OK

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the translated texts held in module-level strings. The window caption and the
    ''' headline label use the same string.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            Me.Text = frm_admin_TSGrupe_MainLabel
            lbl_main.Text = frm_admin_TSGrupe_MainLabel
            lbl_Description.Text = frm_admin_TSGrupe_Description

            'Translate Buttons
            UltraButton_UPIS_GRUPE.Text = str_Btn_UNOS_GRUPE
            UltraButton_IZMJENA_GRUPE.Text = str_Btn_IZMJENA_GRUPE
            UltraButton_BRISI_GRUPU.Text = str_Btn_BRISANJE_GRUPE

            UltraButton_LISTA_ARTIKALA.Text = str_Btn_LISTA_ARTIKALA

            'Translate FOptions
            lab_F_options_1.Text = frm_admin_TSGrupe_Foption_1
            lab_F_options_2.Text = frm_admin_TSGrupe_Foption_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840004" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to the table's DefaultView, which is the same view object every time for a
    ''' given table. The sort set here therefore also applies to anyone else using that DefaultView.
    ''' For example, a caption string "Groups" with 12 rows gives "Groups 12".
    ''' </summary>
    Public Sub FillGridWithData(in_dtable As DataTable)
        Try

            ' FILL DATAGRID WITH DATA
            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            ' Orders rows by display position, so a row added or edited later moves to its sorted
            ' place once committed.
            Var_CurrentDataView.Sort = "gt_order_index"

            UltraGrid_Main.DataSource = Var_CurrentDataView
            UltraGrid_Main.Text = frm_admin_TSGrupe_gridCaption & " " & Var_CurrentDataView.Count
            ' Colors must be applied after binding, because the cell appearances belong to grid
            ' rows that only exist once the grid is bound.
            RedisplayGridForeColor()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Cell appearance is not bound to data. This has to be called again after any add or edit,
    ''' otherwise the colors of moved or changed rows go stale. For each row it converts
    ''' gt_color_index, looks up the Color and paints that cell's text.
    ''' </summary>
    Public Sub RedisplayGridForeColor()
        Try
            Dim row As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim color_n As Integer
            Dim color_c As Color

            For Each row In UltraGrid_Main.Rows
                color_n = CInt(mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(row.Cells("gt_color_index").Value))
                color_c = mod_COLORS.mod_color_Get_COLOR_By_Index(color_n)
                ' An empty Color means the index has no mapped color. The fore color is then
                ' reset, so a color left from an earlier pass does not stay on the row.
                If Not color_c.IsEmpty Then
                    row.Cells("gt_color_index").Appearance.ForeColor = color_c
                Else
                    row.Cells("gt_color_index").Appearance.ResetForeColor()
                End If
            Next
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840076" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Display"

    ''' <summary>
    ''' Applies skin styling to every control, then picks one of two layouts: PC (grid fills the
    ''' form, buttons hidden, F-key hint labels shown) or touch (buttons shown, hint labels hidden).
    ''' </summary>
    Private Sub Display_GUI()

        Try

            ' Set Form Color
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' GUI Labels
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Description)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UPIS_GRUPE)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZMJENA_GRUPE)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI_GRUPU)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_LISTA_ARTIKALA)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_UPIS_GRUPE.Visible = False
                UltraButton_IZMJENA_GRUPE.Visible = False
                UltraButton_BRISI_GRUPU.Visible = False
                UltraButton_LISTA_ARTIKALA.Visible = False

                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

                ' Leaving here keeps the touch-layout block below from showing the buttons again.
                Exit Sub

            End If

            ' SET BUTTONS VISIBILITY
            UltraButton_UPIS_GRUPE.Visible = True
            UltraButton_IZMJENA_GRUPE.Visible = True
            UltraButton_BRISI_GRUPU.Visible = True
            UltraButton_LISTA_ARTIKALA.Visible = True

            UltraButton_Cancel.Visible = True

            UltraButton_page_up.Visible = True
            UltraButton_up.Visible = True
            UltraButton_down.Visible = True
            UltraButton_page_down.Visible = True

            lab_F_options_1.Visible = False
            lab_F_options_2.Visible = False

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840006" & vbCrLf & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Turns activation, whether from the keyboard or the navigation buttons, into a visible
    ''' selection of the same row.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("55668400170" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Hides every column and makes them read-only first, then shows five columns with header,
    ''' width, alignment and position 0 to 4. Any column not listed stays hidden. gt_id_pk and
    ''' gt_active stay in the data and are read by the actions, but they are not displayed.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gt_order_index", str_GridHeader_RED, "", 50, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gt_name", str_GridHeader_TOUCH_SCREEN_GRUPA, "", 210, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gt_active_str", str_GridHeader_AKTIVNA, "", 80, HAlign.Right, HAlign.Right, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gt_color_index", mod_LANGUAGE_NEW.str_GridHeader_BOJA, "", 50, HAlign.Right, HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "broj_artikala", str_GridHeader_BROJ_ARTIKALA, "", 110, HAlign.Right, HAlign.Right, 4)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840018" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Button Navigation ultraGrid Art_Group"

    ''' <summary>
    ''' One handler serves all four navigation buttons. The button's Name is passed through and the
    ''' helper uses it to choose the direction, so renaming a button in the designer changes what it
    ''' does.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_up.Click
        Try
            Dim U_Button As Infragistics.Win.Misc.UltraButton
            U_Button = CType(sender, Infragistics.Win.Misc.UltraButton)

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, U_Button.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840008" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Button Actions"

    ''' <summary>
    ''' Dispatches on the control's Name string, so each Case must match the designer name exactly.
    ''' An unmatched name does nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_UPIS_GRUPE.Click, UltraButton_IZMJENA_GRUPE.Click, UltraButton_BRISI_GRUPU.Click, UltraButton_LISTA_ARTIKALA.Click
        Try

            Dim U_Button As Infragistics.Win.Misc.UltraButton
            U_Button = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case U_Button.Name

                Case "UltraButton_UPIS_GRUPE"
                    StartOption_UNOS_GRUPE()

                Case "UltraButton_IZMJENA_GRUPE"
                    StartOption_IZMJENA_GRUPE()

                Case "UltraButton_BRISI_GRUPU"
                    StartOption_BRISANJE_GRUPE()

                Case "UltraButton_LISTA_ARTIKALA"
                    StartOption_LISTA_ARTIKALA_GRUPE()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840009" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region

#Region "Database Actions"

    ''' <summary>
    ''' Opens the item form in VIEW_NEW mode with an empty object. On OK, the form's Var_CurrentObj
    ''' holds the saved values, including the ID, and these are added as a new row. broj_artikala
    ''' starts at 0 because a new group has no articles yet.
    ''' </summary>
    Public Sub StartOption_UNOS_GRUPE()
        Try

            ' DEFINE A NEW Group
            If Var_CurrentDataView.Count > MaxNumberOfGroups - 1 Then

                Dim objFrmMsg As New frm_Pub_MESSAGEBOX(frm_admin_TSGrupe_MaxNrReached, Enum_MessageBox.MSG_ERROR)
                objFrmMsg.ShowDialog()
                Exit Sub

            End If

            Dim objFrm_ItemPC As New frm_Osnovno_GRUPE_TOUCH_Item
            Dim objPC As New cls_osn_GRUPA_TOUCH_SCREEN_Item

            objFrm_ItemPC.SetData(objPC, Enum_DialogMode.VIEW_NEW)
            objFrm_ItemPC.ShowDialog()
            ' Repaints this form after the modal child closes, before the grid is changed.
            Me.Refresh()
            Application.DoEvents()

            If objFrm_ItemPC.DialogResult = DialogResult.OK Then

                ' AddNew creates a pending row in the view. EndEdit below commits it to the table;
                ' until then it is not counted as a normal row and is not yet placed in sorted
                ' order.
                Dim V As DataRowView = Var_CurrentDataView.AddNew
                V.Item("gt_id_pk") = objFrm_ItemPC.Var_CurrentObj.ID
                V.Item("gt_name") = objFrm_ItemPC.Var_CurrentObj.Naziv
                V.Item("gt_active") = objFrm_ItemPC.Var_CurrentObj.Aktivna
                ' ShowIndex and ColorIndex go through the APP-to-DB converters, the reverse of the
                ' DB-to-APP reads in the edit action.
                V.Item("gt_order_index") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(objFrm_ItemPC.Var_CurrentObj.ShowIndex)
                V.Item("gt_color_index") = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(objFrm_ItemPC.Var_CurrentObj.ColorIndex)
                V.Item("broj_artikala") = 0

                ' The grid displays gt_active_str rather than the boolean, so this text must be
                ' kept in step with gt_active on every write.
                If objFrm_ItemPC.Var_CurrentObj.Aktivna Then
                    V.Item("gt_active_str") = str_DA
                Else
                    V.Item("gt_active_str") = str_NE
                End If
                V.EndEdit()

                ' The row is found again by primary key, because the sort may have placed the new
                ' row anywhere.
                mod_ultra_grid_SelectRow(UltraGrid_Main, "gt_id_pk", objFrm_ItemPC.Var_CurrentObj.ID)

                RedisplayGridForeColor()
                UltraGrid_Main.Text = frm_admin_TSGrupe_gridCaption & " " & Var_CurrentDataView.Count
            End If

        Catch ex As Exception
            ' Logs with its code, turns the exception text into a database error message for the
            ' user, then logs the raw text a second time without a code.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840021" & vbCrLf & ex.ToString)
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim objFrmMsg As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            objFrmMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when no row is active. Copies the active row's cells through the DB-to-APP
    ''' converters into an object and opens the item form in VIEW_EDIT mode. On OK it writes every
    ''' field back, including the derived gt_active_str.
    ''' </summary>
    Public Sub StartOption_IZMJENA_GRUPE()
        Try

            Dim R As Infragistics.Win.UltraWinGrid.UltraGridRow

            Dim objFrm_ItemPC As New frm_Osnovno_GRUPE_TOUCH_Item
            Dim objPC As New cls_osn_GRUPA_TOUCH_SCREEN_Item

            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                R = Me.UltraGrid_Main.ActiveRow

                ' SAVE DATA TO Group Object
                objPC.ID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(R.Cells("gt_id_pk").Value)
                objPC.Naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(R.Cells("gt_name").Value)
                objPC.Aktivna = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(R.Cells("gt_active").Value)
                objPC.ShowIndex = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(R.Cells("gt_order_index").Value)
                objPC.ColorIndex = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(R.Cells("gt_color_index").Value)

                objFrm_ItemPC.SetData(objPC, Enum_DialogMode.VIEW_EDIT)
                objFrm_ItemPC.ShowDialog()

                Me.Refresh()
                Application.DoEvents()

                If objFrm_ItemPC.DialogResult = DialogResult.OK Then

                    R.Cells("gt_id_pk").Value = objFrm_ItemPC.Var_CurrentObj.ID
                    R.Cells("gt_name").Value = objFrm_ItemPC.Var_CurrentObj.Naziv
                    R.Cells("gt_active").Value = objFrm_ItemPC.Var_CurrentObj.Aktivna

                    R.Cells("gt_order_index").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(objFrm_ItemPC.Var_CurrentObj.ShowIndex)
                    R.Cells("gt_color_index").Value = mod_convert_data.mod_convert_data_APP_To_DB_Get_INTEGER(objFrm_ItemPC.Var_CurrentObj.ColorIndex)

                    If objFrm_ItemPC.Var_CurrentObj.Aktivna Then
                        R.Cells("gt_active_str").Value = str_DA
                    Else
                        R.Cells("gt_active_str").Value = str_NE
                    End If

                    ' Commits the edited cells to the underlying DataRow. After that the sort on
                    ' gt_order_index may move the row, which is why it is selected again by key.
                    UltraGrid_Main.UpdateData()
                    ' Looks the row up by the ID read before the dialog opened, not by the ID the
                    ' dialog returned.
                    mod_ultra_grid_SelectRow(UltraGrid_Main, "gt_id_pk", objPC.ID)
                    RedisplayGridForeColor()
                    ' Scrolls the edited row into the first scroll region so it stays visible if
                    ' it moved.
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(R)
                End If
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840022" & vbCrLf & ex.ToString)
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim objFrmMsg As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            objFrmMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when no row is active. It asks the database for dependencies of the group
    ''' first. If there are any, the dependency form lists them; otherwise a simple yes/no question
    ''' is shown. Only an OK answer lets the delete go ahead.
    ''' </summary>
    Public Sub StartOption_BRISANJE_GRUPE()

        Dim R As Infragistics.Win.UltraWinGrid.UltraGridRow
        Dim objPC As New cls_osn_GRUPA_TOUCH_SCREEN_Item

        Try

            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                R = UltraGrid_Main.ActiveRow

                objPC.ID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(R.Cells("gt_id_pk").Value)
                objPC.Naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(R.Cells("gt_name").Value)
                objPC.Aktivna = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(R.Cells("gt_active").Value)

                ' Delete record
                ' CHECK IF OBJECT IS ALOCATED AT TOUCH SCREEN GRUPE
                ' DBASE CALL TO GET DATA
                Dim objDs_DeleteInfo As DataSet = var_DatabaseObject.DBase_DeleteInfo_TOUCH_SCREEN_GRUPE(objPC.ID)

                ' Only the first table of the returned DataSet is checked. Any row in it means
                ' other data still refers to this group.
                If objDs_DeleteInfo.Tables(0).Rows.Count <> 0 Then
                    ' NOTIFY THAT THERE ARE DELETE DEPENDENCIES
                    ' SHOW DEPENDENCIES TABLES AND ROWS
                    Dim objFrm_DeleteAsk As New frm_Osn_DELETE_Ask

                    objFrm_DeleteAsk.DisplayData(objPC.Naziv, Enum_Form_Data_DeleteAsk.TOUCH_SCREEN_GRUPE, objDs_DeleteInfo)

                    objFrm_DeleteAsk.ShowDialog()
                    If objFrm_DeleteAsk.DialogResult <> DialogResult.OK Then
                        Exit Sub
                    End If
                Else
                    ' JUST ASK FOR DELETE
                    Dim objFrm As New frm_Pub_MESSAGEBOX(frm_admin_TSGrupe_AskDelete, Enum_MessageBox.MSG_QUESTION)
                    objFrm.ShowDialog()
                    If objFrm.DialogResult <> Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                End If

                Me.Refresh()
                Application.DoEvents()

                ' The database delete comes before the grid row is removed. If it throws, the
                ' catch block reports the error and the row stays in the grid.
                var_DatabaseObject.DBase_Delete_TOUCH_SCREEN_GRUPA(objPC)

                ' MARK ROW AS DELETED
                Dim R_indx As Integer = R.Index
                R.Delete(False)
                mod_ultra_grid_SelectRow(UltraGrid_Main, R_indx)

                UltraGrid_Main.Text = frm_admin_TSGrupe_gridCaption & " " & Var_CurrentDataView.Count

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840023" & vbCrLf & ex.ToString)
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim objFrmMsg As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            objFrmMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when no row is active. Loads the group-article assignments with the arguments
    ''' given below, then keeps only those for the active group's ID. The result goes to the article
    ''' list form as a DataTable together with its DefaultView.
    ''' </summary>
    Public Sub StartOption_LISTA_ARTIKALA_GRUPE()
        Try

            Dim R As Infragistics.Win.UltraWinGrid.UltraGridRow

            ' Create Item Form
            Dim objFrm_ArtikliGrupeTouch As New frm_Osnovno_GRUPE_TOUCH_ARTIKLI_List
            Dim objTS_gr As New cls_osn_GRUPA_TOUCH_SCREEN_Item

            ' If no row selected then exit Sub
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                R = Me.UltraGrid_Main.ActiveRow

                ' SAVE CURRENT DATA TO OBJECT
                objTS_gr.ID = mod_convert_data.mod_convert_data_DB_To_APP_Get_INTEGER(R.Cells("gt_id_pk").Value)
                objTS_gr.Naziv = mod_convert_data.mod_convert_data_DB_To_APP_Get_TEXT(R.Cells("gt_name").Value)
                objTS_gr.Aktivna = mod_convert_data.mod_convert_data_DB_To_APP_Get_BOOLEAN(R.Cells("gt_active").Value)

                ' DBASE CALL TO GET DATA
                Dim obj_gr_art_LIST As cls_osn_GRUPA_TOUCH_SCREEN_ARTIKLI_List = var_DatabaseObject.DBase_Get_TOUCH_SCREEN_GRUPE_ARTIKLI(-1, -1, True, False)
                objTS_gr.ListaArtikala_DTable = obj_gr_art_LIST.Get_ARTIKLI_By_TouchScreenGrupa_ID(objTS_gr.ID)
                objTS_gr.ListaArtikala_DView = objTS_gr.ListaArtikala_DTable.DefaultView

                ' SET DATA To DLG
                objFrm_ArtikliGrupeTouch.SetData(objTS_gr)
                objFrm_ArtikliGrupeTouch.ShowDialog()

                Me.Refresh()
                Application.DoEvents()

                ' The article count is only updated when the form reports changes. It is read from
                ' the view held by the object after the dialog closes: if that view then holds 7
                ' rows, broj_artikala shows 7.
                If objFrm_ArtikliGrupeTouch.IsFormDirty Then
                    ' UPDATE ROW
                    R.Cells("broj_artikala").Value = objTS_gr.ListaArtikala_DView.Count
                End If

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5566840024" & vbCrLf & ex.ToString)
            Dim strErr As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim objFrmMsg As New frm_Pub_MESSAGEBOX(strErr, Enum_MessageBox.MSG_ERROR)
            objFrmMsg.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

#End Region

End Class
