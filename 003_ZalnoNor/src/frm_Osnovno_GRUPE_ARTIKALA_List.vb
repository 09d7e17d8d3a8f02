''' <summary>
''' Shows article groups in a bound grid and lets the user add, edit and delete them through
''' function keys or on-screen buttons. The caller passes a list object to SetData, whose DataView
''' is sorted by order index and bound to the grid. Add and edit open a modal item form and copy its
''' result back into the view or into the active grid row. Delete first asks for confirmation, then
''' calls the database object and only then removes the grid row. Styling and texts are applied in
''' the constructor, and each method logs failures with its own numeric code, while the three
''' actions also show an error box.
''' </summary>
Public Class frm_Osnovno_GRUPE_ARTIKALA_List
    ''' <summary>
    ''' Filled only by SetData; adding a row goes through its Lista_DView, so SetData must run
    ''' before an add, otherwise AddNew fails on Nothing and the error lands in that method's catch.
    ''' </summary>
    Public Var_Current_List As cls_osn_GRUPA_ARTIKALA_List

    ''' <summary>
    ''' InitializeComponent must run first because Display_GUI and SetAllStaticStrings work on the
    ''' designer controls; no data is bound here, that waits for SetData.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            'DISPLAY ON GUI
            Display_GUI()
            'LANGUAGE
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("98221000" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Function keys mirror the buttons: F5 add, F6 edit, F8 delete, while F10 and F11 open the
    ''' shared calculator and calendar dialogs modally.
    ''' </summary>
    Private Sub frm_Osnovno_GRUPE_ARTIKALA_List_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5
                    StartOption_GRUPE_ARTIKALA_UPIS()
                Case Keys.F6
                    StartOption_GRUPE_ARTIKALA_IZMJENA()
                Case Keys.F8
                    StartOption_GRUPE_ARTIKALA_BRISANJE()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Escape closes the modal form with OK, whereas the Cancel button closes it
                    ' with Cancel, so the caller can tell the two apart.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Case Keys.F7

                Case Keys.F9

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("98221002" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            ' The window caption and the headline label use the same text.
            Me.Text = frm_admin_listSmall_Caption_1_GRUPE_ARTIKALA
            Me.lbl_headline.Text = frm_admin_listSmall_Caption_1_GRUPE_ARTIKALA

            Me.lab_F_options_1.Text = frm_admin_listSmall_Foption_1
            Me.lab_F_options_2.Text = frm_admin_listSmall_Foption_2

            Me.UltraButton_Upis.Text = str_Btn_UNOS
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA
            Me.UltraButton_Brisi.Text = str_Btn_BRISI

        Catch ex As Exception
            mod_log_ErrorFileWrite("98221003" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub SetData(ByVal in_List As cls_osn_GRUPA_ARTIKALA_List)
        Try
            'INIT LIST 
            Var_Current_List = in_List
            'SET SOURCE
            Var_Current_List.Lista_DView.Sort = "ga_order_index"
            ' Binding raises InitializeLayout, which hides the columns and writes the caption with
            ' the row count.
            Me.UltraGrid_Main.DataSource = Var_Current_List.Lista_DView
        Catch ex As Exception
            mod_log_ErrorFileWrite("98221004" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin to every control and then chooses the layout by program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            'FORM
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)

            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' In the PC variant the grid fills the whole form, all eight buttons are hidden and
            ' the F-key hint labels take their place; any other type shows the buttons and hides
            ' the hints.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = DockStyle.Fill
                Me.UltraButton_Upis.Visible = False
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Brisi.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else
                Me.UltraButton_Upis.Visible = True
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Brisi.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("98221005" + vbNewLine + ex.ToString)
        End Try
    End Sub
#Region "ULTRA GRID EVENTS"
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the active row keeps the highlight on the row reached by keyboard, mouse
            ' or the navigation buttons.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("98221006" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first hidden and made read-only, then only order index, name and
            ' category are shown; ga_id_pk and ga_syak_id_fk stay hidden but remain in the cells
            ' that edit and delete read.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ga_order_index", str_GridHeader_RED, "", 30, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ga_name", str_GridHeader_GRUPA_ARTIKALA, "", 160, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "syak_name", str_GridHeader_KATEGORIJA, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            ' The caption carries the row count, so the add and delete actions rebuild it after
            ' the number of rows changes.
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_GRUPE_ARTIKALA & " " & Me.UltraGrid_Main.Rows.Count
        Catch ex As Exception
            mod_log_ErrorFileWrite("98221007" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, _
                                                                                UltraButton_up.Click, _
                                                                                UltraButton_down.Click, _
                                                                                UltraButton_page_down.Click

        Try
            Dim clickedBTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper receives the button's Name, so renaming one of these buttons changes
            ' which movement it triggers.
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, clickedBTN.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("98221008" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Upis.Click, _
                                                                                UltraButton_Izmjena.Click, _
                                                                                UltraButton_Brisi.Click, _
                                                                                UltraButton_Cancel.Click
        Try
            Dim clickedBTN As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch is by control name, so a renamed button matches no case and its click does
            ' nothing.
            Select Case clickedBTN.Name
                Case "UltraButton_Upis"
                    StartOption_GRUPE_ARTIKALA_UPIS()
                Case "UltraButton_Izmjena"
                    StartOption_GRUPE_ARTIKALA_IZMJENA()
                Case "UltraButton_Brisi"
                    StartOption_GRUPE_ARTIKALA_BRISANJE()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("98221009" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_GRUPE_ARTIKALA_UPIS()
        Try
            'open UPIS form
            Dim VarNewFrm As New frm_Osnovno_GRUPE_ARTIKALA_Item
            ' Nothing plus VIEW_NEW opens the item form for a new entry with no source object.
            VarNewFrm.SetData(Nothing, Enum_DialogMode.VIEW_NEW)
            VarNewFrm.ShowDialog()
            ' Repaints this form after the dialog closes, before the grid is updated.
            Me.Refresh()
            Application.DoEvents()

            'after update
            If VarNewFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                'TRANSFER FROM FORM TO LOCAL LIST------------------------------------------------------------------------
                Dim EditedObj As cls_osn_GRUPA_ARTIKALA_Item = VarNewFrm.var_CurrentObj
                ' AddNew creates a pending row in the sorted view; the primary key comes from the
                ' item form's object and is later used to find the row again.
                Dim objDataView As DataRowView = Var_Current_List.Lista_DView.AddNew()

                objDataView.Item("ga_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(EditedObj.ID)
                objDataView.Item("ga_name") = mod_convert_data_APP_To_DB_Get_TEXT(EditedObj.Naziv)
                objDataView.Item("ga_order_index") = mod_convert_data_APP_To_DB_Get_INTEGER(EditedObj.ShowIndex)
                objDataView.Item("ga_syak_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(EditedObj.Kategorija_ID)
                objDataView.Item("syak_name") = mod_convert_data_APP_To_DB_Get_TEXT(EditedObj.Kategorija_Naziv)

                ' EndEdit commits the pending row to the underlying table; without it the row
                ' would stay uncommitted and SelectRow could not find it.
                objDataView.EndEdit()

                'SET ACTIVE ROW AND SCROOL INTO IT
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "ga_id_pk", EditedObj.ID)
                Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_GRUPE_ARTIKALA & " " & Me.UltraGrid_Main.Rows.Count
            End If
        Catch ex As Exception
            ' The full exception text is turned into a user message, shown as an error box and
            ' then written to the log.
            Dim dbErrMsgBOX_CustomER_MAtxt As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msg As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(dbErrMsgBOX_CustomER_MAtxt, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            mod_log_ErrorFileWrite("98221010" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds an item object from the active row's cells, opens it in edit mode and writes the
    ''' result back into the same row; with no active row nothing happens.
    ''' </summary>
    Public Sub StartOption_GRUPE_ARTIKALA_IZMJENA()
        Try
            'PREPARE FORM AND OBJ------------------------------------------------------------------------------------
            Dim EditedFrm As New frm_Osnovno_GRUPE_ARTIKALA_Item
            Dim EditedObj As New cls_osn_GRUPA_ARTIKALA_Item

            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then
                Dim objUltraGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow

                EditedObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(objUltraGridRow.Cells("ga_id_pk").Value)
                EditedObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(objUltraGridRow.Cells("ga_name").Value)
                EditedObj.ShowIndex = mod_convert_data_DB_To_APP_Get_INTEGER(objUltraGridRow.Cells("ga_order_index").Value)

                EditedObj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(objUltraGridRow.Cells("ga_syak_id_fk").Value)
                EditedObj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(objUltraGridRow.Cells("syak_name").Value)

                ' VIEW_EDIT lets the item form load the copied values instead of starting empty.
                EditedFrm.SetData(EditedObj, Enum_DialogMode.VIEW_EDIT)

                'OPEN EDIT FORM
                EditedFrm.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                'AFTER UPDATE--------------------------------------------------------------------------------------------
                If EditedFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                    'TRANSFER FROM FORM TO LOCAL LIST-------------------------------------------------------------
                    Dim UpdatetObj As cls_osn_GRUPA_ARTIKALA_Item = EditedFrm.var_CurrentObj

                    ' The returned values, including ID and category, are written back cell by
                    ' cell into the row that was active when editing began.
                    objUltraGridRow.Cells("ga_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(UpdatetObj.ID)
                    objUltraGridRow.Cells("ga_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatetObj.Naziv)

                    objUltraGridRow.Cells("ga_syak_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(UpdatetObj.Kategorija_ID)
                    objUltraGridRow.Cells("ga_order_index").Value = mod_convert_data_APP_To_DB_Get_INTEGER(UpdatetObj.ShowIndex)

                    objUltraGridRow.Cells("syak_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(UpdatetObj.Kategorija_Naziv)

                    ' UpdateData commits the edited cells to the bound data source.
                    Me.UltraGrid_Main.UpdateData()
                    'SET ACTIVE ROW AND SCROOL INTO IT
                    mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "ga_id_pk", UpdatetObj.ID)
                    ' The view is sorted by ga_order_index, so a changed order index can move the
                    ' row; it is reselected by key and scrolled into view in the first scroll
                    ' region.
                    Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(objUltraGridRow)
                End If
            End If
        Catch ex As Exception
            Dim dbErrMsgBOX_CustomER_MAtxt As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msg As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(dbErrMsgBOX_CustomER_MAtxt, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            mod_log_ErrorFileWrite("98221011" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_GRUPE_ARTIKALA_BRISANJE()
        Try
            If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then

                Dim objUltraGridRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow
                ' The position is saved before deletion so the selection can move to the row that
                ' takes its place.
                Dim l_CurrentIndex As Integer = objUltraGridRow.Index

                Dim l_CurrentRow_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(objUltraGridRow.Cells("ga_id_pk").Value)
                Dim l_CurrentRow_Text As String = mod_convert_data_DB_To_APP_Get_TEXT(objUltraGridRow.Cells("ga_name").Value)


                ' A non-empty first table in the returned data set means related records exist,
                ' and the detailed dialog lists them; otherwise a plain yes/no question is asked.
                Dim Ultra_DeleteInfoDS As DataSet = var_DatabaseObject.DBase_DeleteInfo_GRUPE_ARTIKALA(l_CurrentRow_ID)

                If Ultra_DeleteInfoDS.Tables(0).Rows.Count <> 0 Then
                    'ASK FOR USERS CHOICE - OK/CANCEL
                    Dim MsgBoxDeleteAsk As New frm_Osn_DELETE_Ask
                    MsgBoxDeleteAsk.DisplayData(l_CurrentRow_Text, Enum_Form_Data_DeleteAsk.GRUPE_ARTIKALA, Ultra_DeleteInfoDS)

                    MsgBoxDeleteAsk.ShowDialog()
                    If MsgBoxDeleteAsk.DialogResult <> DialogResult.OK Then
                        ' Any answer other than OK leaves both database and grid untouched.
                        Exit Sub
                    End If
                Else
                    'ASK FOR USERS CHOICE - OK/CANCEL
                    Dim MsgBoxDeleteAsk As New frm_Pub_MESSAGEBOX(str_frmGrupaArtikala_AskDelete, Enum_MessageBox.MSG_QUESTION)
                    MsgBoxDeleteAsk.ShowDialog()
                    If MsgBoxDeleteAsk.DialogResult <> DialogResult.OK Then
                        Exit Sub
                    End If
                End If

                Me.Refresh()
                Application.DoEvents()

                ' The database delete runs before the grid row is removed, so if it throws, the
                ' row stays visible and the error box is shown.
                var_DatabaseObject.DBase_Delete_GRUPA_ARTIKALA(l_CurrentRow_ID)
                ' False removes the row without the grid's own delete prompt, since the user has
                ' already confirmed.
                objUltraGridRow.Delete(False)

                ' Selects by the saved position, because the deleted row's key no longer exists.
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, l_CurrentIndex)
                Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_GRUPE_ARTIKALA & " " & Me.UltraGrid_Main.Rows.Count
            End If
        Catch ex As Exception
            Dim dbErrMsgBOX_CustomER_MAtxt As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim msg As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(dbErrMsgBOX_CustomER_MAtxt, Enum_MessageBox.MSG_ERROR)
            msg.ShowDialog()
            mod_log_ErrorFileWrite("98221012" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
