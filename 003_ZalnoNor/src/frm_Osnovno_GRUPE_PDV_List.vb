''' <summary>
''' Lists VAT groups in a grid and lets the user add, edit or delete them, either with function keys
''' or with on-screen buttons. The caller passes the data in through SetData. The add and edit
''' methods open the item dialog and copy its result into the bound table or the active grid row.
''' Delete first asks the database whether other records use the group, and refuses if they do. Each
''' method catches its own exceptions and logs them with a distinct numeric code, so one failing
''' step does not close the form.
''' </summary>
Public Class frm_Osnovno_GRUPE_PDV_List

    ''' <summary>
    ''' View over the bound table. The add method inserts new rows through it, so it must be set by
    ''' SetData before F5 or the add button is used.
    ''' </summary>
    Public Var_CurrentDataView As DataView
    Public Var_CurrentDataTable As DataTable

    ''' <summary>
    ''' Layout is applied before the captions. Any failure is only logged, so the form can still
    ''' open with part of its setup missing.
    ''' </summary>
    Public Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            ' Each catch in this class writes its own numeric code before the stack trace, so a
            ' log entry can be traced back to the method that failed.
            Call mod_log_ErrorFileWrite(98222000 & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Handle function KEYS F1 - F 12
    ''' </summary>
    Private Sub frm_Osnovno_GRUPE_PDV_List_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' F5, F6 and F8 go to the same add, edit and delete methods as the buttons, so both
            ' input paths behave the same.
            Select Case e.KeyCode
                Case Keys.F5
                    Call StartOption_PDV_GRUPE_UPIS()
                Case Keys.F6
                    Call StartOption_PDV_GRUPE_IZMJENA()
                Case Keys.F8
                    Call StartOption_PDV_GRUPE_BRISANJE()
                Case Keys.F10
                    Call memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    Call memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' On a modal form, setting DialogResult closes it, so Escape returns OK to the
                    ' caller.
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                ' F7 and F9 are matched but do nothing.
                Case Keys.F7
                Case Keys.F9
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(98222001 & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Setja GUI "tekstove" iskljucivo preko ove procedure u skladu sa odabranim jezikom
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try


            ' The window title and the headline share one caption string.
            Me.Text = frm_admin_listSmall_Caption_1_PDV_GRUPE
            lbl_headline.Text = frm_admin_listSmall_Caption_1_PDV_GRUPE
            lab_F_options_1.Text = frm_admin_listSmall_Foption_1
            lab_F_options_2.Text = frm_admin_listSmall_Foption_2
            UltraButton_Upis.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisi.Text = str_Btn_BRISI
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(98222002 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps both the table and its DefaultView for later use. The grid is bound to the table
    ''' itself, so rows added through the view appear in the grid.
    ''' </summary>
    Public Sub SetData(in_dtable As DataTable)
        Try
            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            UltraGrid_Main.DataSource = Var_CurrentDataTable
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(98222003 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Upis)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' The PC program type relies on the keyboard. The grid fills the form, the buttons are
            ' hidden and the F-key hint labels are shown. Every other type does the reverse and
            ' shows buttons instead of hints.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_Upis.Visible = False
                UltraButton_Izmjena.Visible = False
                UltraButton_Brisi.Visible = False

                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_Upis.Visible = True
                UltraButton_Izmjena.Visible = True
                UltraButton_Brisi.Visible = True

                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite(98222004 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the selection in step with the active row, so the row being edited or deleted is also
    ''' the highlighted one.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(98222005 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Hides and locks every column first, so only the three columns set up below are shown
            ' and any other columns in the table stay hidden.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            ' Each call sets the column key, header text, format, width, two alignments and
            ' display position 0, 1 or 2. With "N2" a rate of 25 shows as 25.00.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_name", str_GridHeader_PDV_GRUPA, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_type_text", str_GridHeader_TIP, "", 200, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gpdv_postotak", str_GridHeader_POSTOTAK, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            ' The grid caption shows the row count. The add and delete methods rebuild it the same
            ' way after the count changes.
            UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_PDV_GRUPE & " " & UltraGrid_Main.Rows.Count

        Catch ex As Exception
            Call mod_log_ErrorFileWrite(98222006 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton
            btn = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The button's Name is passed to the helper, so renaming a navigation button changes
            ' which move it makes.
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite(98222007 & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_Upis.Click, UltraButton_Izmjena.Click, UltraButton_Brisi.Click, UltraButton_Cancel.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton
            ' The sender is cast implicitly. Dispatch below depends on the exact control names, so
            ' renaming a button silently stops its action.
            btn = sender

            Select Case btn.Name
                Case "UltraButton_Upis"
                    Call StartOption_PDV_GRUPE_UPIS()
                Case "UltraButton_Izmjena"
                    Call StartOption_PDV_GRUPE_IZMJENA()
                Case "UltraButton_Brisi"
                    Call StartOption_PDV_GRUPE_BRISANJE()
                Case "UltraButton_Cancel"
                    ' The Cancel button closes the modal form with Cancel, while Escape closes it
                    ' with OK.
                    Me.DialogResult = DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite(98222008 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens an empty item dialog in new mode. Only if it returns OK is the item from the dialog
    ''' copied into a new row of the bound view. No database call is made in this method itself.
    ''' </summary>
    Public Sub StartOption_PDV_GRUPE_UPIS()
        Try
            Dim tmp_Osobne_1 As cls_osn_GRUPA_PDV_Item
            Dim frm As frm_Osnovno_GRUPE_PDV_Item
            Dim NewROW As DataRowView

            tmp_Osobne_1 = New cls_osn_GRUPA_PDV_Item
            frm = New frm_Osnovno_GRUPE_PDV_Item(tmp_Osobne_1, Enum_DialogMode.VIEW_NEW)
            frm.ShowDialog()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then
                tmp_Osobne_1 = frm.var_CurrentPDVgroup

                ' AddNew starts a pending row in the view. EndEdit below commits it to the table,
                ' and only then does the grid show it.
                NewROW = Var_CurrentDataView.AddNew()

                ' Values go through the application-to-database converters before being stored.
                ' The rate is stored as is.
                NewROW("gpdv_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(tmp_Osobne_1.ID)
                NewROW("gpdv_name") = mod_convert_data_APP_To_DB_Get_TEXT(tmp_Osobne_1.Naziv)
                NewROW("gpdv_postotak") = tmp_Osobne_1.Postotak
                NewROW("gpdv_type") = mod_convert_data_APP_To_DB_Get_INTEGER(tmp_Osobne_1.Tip_Poreza_Int)
                NewROW("gpdv_type_text") = mod_convert_data_APP_To_DB_Get_TEXT(tmp_Osobne_1.Tip_Poreza_Name)
                NewROW("gpdv_text_porezne_obveze") = mod_convert_data_APP_To_DB_Get_TEXT(tmp_Osobne_1.Tekst_Porezne_Obveze)
                NewROW.EndEdit()

                ' The new row is found by its ID and selected, then the count in the caption is
                ' refreshed.
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, "gpdv_id_pk", tmp_Osobne_1.ID)
                UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_PDV_GRUPE & " " & UltraGrid_Main.Rows.Count
            End If
        Catch ex As Exception

            Dim Str_ErrorDbase As String
            ' Any exception, including one raised when SetData was never called, is turned into a
            ' database-style message and shown to the user, then logged.
            Str_ErrorDbase = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim MsgBx As frm_Pub_MESSAGEBOX
            MsgBx = New frm_Pub_MESSAGEBOX(Str_ErrorDbase, Enum_MessageBox.MSG_ERROR)
            MsgBx.ShowDialog()
            Call mod_log_ErrorFileWrite(973822013 & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Does nothing if no row is active. Otherwise it loads all six columns of the active row into
    ''' an item, shows it in edit mode, and writes the values back only on OK.
    ''' </summary>
    Public Sub StartOption_PDV_GRUPE_IZMJENA()
        Try
            Dim tmp_Osobne_1 As cls_osn_GRUPA_PDV_Item
            Dim frm As frm_Osnovno_GRUPE_PDV_Item
            Dim UG_ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            tmp_Osobne_1 = New cls_osn_GRUPA_PDV_Item
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                UG_ActiveRow = UltraGrid_Main.ActiveRow

                ' Cell values go through the database-to-application converters, so the dialog
                ' receives application types rather than raw cell values.
                tmp_Osobne_1.ID = mod_convert_data_DB_To_APP_Get_INTEGER(UG_ActiveRow.Cells("gpdv_id_pk").Value)
                tmp_Osobne_1.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UG_ActiveRow.Cells("gpdv_name").Value)
                tmp_Osobne_1.Postotak = mod_convert_data_DB_To_APP_Get_DOUBLE(UG_ActiveRow.Cells("gpdv_postotak").Value)
                tmp_Osobne_1.Tip_Poreza_Int = mod_convert_data_DB_To_APP_Get_INTEGER(UG_ActiveRow.Cells("gpdv_type").Value)
                tmp_Osobne_1.Tip_Poreza_Name = mod_convert_data_DB_To_APP_Get_TEXT(UG_ActiveRow.Cells("gpdv_type_text").Value)
                tmp_Osobne_1.Tekst_Porezne_Obveze = mod_convert_data_DB_To_APP_Get_TEXT(UG_ActiveRow.Cells("gpdv_text_porezne_obveze").Value)

                frm = New frm_Osnovno_GRUPE_PDV_Item(tmp_Osobne_1, Enum_DialogMode.VIEW_EDIT)
                frm.ShowDialog()

                If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The returned group is used only for its ID when the row is reselected. The
                    ' cells below are filled from the item that was passed into the dialog.
                    Dim CurrentPDVgroup As cls_osn_GRUPA_PDV_Item = frm.var_CurrentPDVgroup

                    UG_ActiveRow.Cells("gpdv_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(tmp_Osobne_1.ID)
                    UG_ActiveRow.Cells("gpdv_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmp_Osobne_1.Naziv)
                    UG_ActiveRow.Cells("gpdv_postotak").Value = tmp_Osobne_1.Postotak
                    UG_ActiveRow.Cells("gpdv_type").Value = mod_convert_data_APP_To_DB_Get_INTEGER(tmp_Osobne_1.Tip_Poreza_Int)
                    UG_ActiveRow.Cells("gpdv_type_text").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmp_Osobne_1.Tip_Poreza_Name)
                    UG_ActiveRow.Cells("gpdv_text_porezne_obveze").Value = mod_convert_data_APP_To_DB_Get_TEXT(tmp_Osobne_1.Tekst_Porezne_Obveze)
                    ' Commits the pending cell edits from the grid into the bound DataTable.
                    UltraGrid_Main.UpdateData()

                    Call mod_ultra_grid_SelectRow(UltraGrid_Main, "gpdv_id_pk", CurrentPDVgroup.ID)
                    ' Scrolls the edited row into view in the first scroll region, in case
                    ' reselection moved the view.
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UG_ActiveRow)
                End If
            End If

        Catch ex As Exception

            Dim Str_ErrorDbase As String
            Str_ErrorDbase = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim MsgBx As frm_Pub_MESSAGEBOX
            MsgBx = New frm_Pub_MESSAGEBOX(Str_ErrorDbase, Enum_MessageBox.MSG_ERROR)
            MsgBx.ShowDialog()
            Call mod_log_ErrorFileWrite(973822014 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion runs in this order: a dependency check, then confirmation, then the database
    ''' delete, then removal of the grid row. Either of the first two steps can end the method with
    ''' nothing changed.
    ''' </summary>
    Public Sub StartOption_PDV_GRUPE_BRISANJE()
        Try
            Dim Active_Row_Index As Integer
            Dim Active_DB_ID As Integer
            Dim Active_Naziv As String
            Dim UG_ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                UG_ActiveRow = UltraGrid_Main.ActiveRow

                Dim CurrentDeleteDataSet As DataSet
                ' The row index is saved before the row is deleted, so the selection can move to
                ' whichever row takes that position.
                Active_Row_Index = UG_ActiveRow.Index
                Active_DB_ID = mod_convert_data_DB_To_APP_Get_INTEGER(UG_ActiveRow.Cells("gpdv_id_pk").Value)
                Active_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(UG_ActiveRow.Cells("gpdv_name").Value)
                CurrentDeleteDataSet = var_DatabaseObject.DBase_DeleteInfo_GRUPE_PDV(Active_DB_ID)
                ' The dependency query must return at least two tables. If either table has rows,
                ' the group is in use, so the error form lists them and the delete is abandoned.
                If CurrentDeleteDataSet.Tables(0).Rows.Count <> 0 Or CurrentDeleteDataSet.Tables(1).Rows.Count <> 0 Then
                    Dim frmDelErr As frm_Osn_DELETE_Error
                    frmDelErr = New frm_Osn_DELETE_Error
                    frmDelErr.DisplayData(Active_Naziv, Enum_Form_Data_DeleteError.GRUPE_PDV, CurrentDeleteDataSet)
                    frmDelErr.ShowDialog()
                    Exit Sub
                End If

                Dim MsgBX As frm_Pub_MESSAGEBOX
                MsgBX = New frm_Pub_MESSAGEBOX(str_frmPDVlist_AskDelete, Enum_MessageBox.MSG_QUESTION)
                MsgBX.ShowDialog()
                ' Any result other than OK from the question box cancels the delete.
                If MsgBX.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub

                ' The database delete runs before the grid row is removed. If it throws, the row
                ' stays and the catch shows the error.
                var_DatabaseObject.DBase_Delete_PDV_GRUPA(Active_DB_ID)
                ' Passing False deletes the grid row without the grid's own confirmation prompt,
                ' since the user has already confirmed.
                UG_ActiveRow.Delete(False)
                ' Reselects by the saved index. For example, deleting row 3 of 5 selects the row
                ' that moved into index 3.
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, Active_Row_Index)
                UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_PDV_GRUPE & " " & UltraGrid_Main.Rows.Count
            End If

        Catch ex As Exception

            Dim Str_ErrorDbase As String
            Str_ErrorDbase = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim MsgBx As frm_Pub_MESSAGEBOX
            MsgBx = New frm_Pub_MESSAGEBOX(Str_ErrorDbase, Enum_MessageBox.MSG_ERROR)
            MsgBx.ShowDialog()
            Call mod_log_ErrorFileWrite(973822015 & vbNewLine & ex.ToString)
        End Try

    End Sub
End Class
