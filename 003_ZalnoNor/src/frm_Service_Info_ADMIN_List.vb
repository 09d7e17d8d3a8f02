' A dialog that lists administrator records in an Infragistics grid and lets the user add, edit
' and delete them. The caller hands in a DataTable through FillGridWithData, and the grid is bound
' to that table's DefaultView. Adding and editing open frm_Service_Info_ADMIN_Item modally. On OK,
' they copy the returned object back into the view row and fill the star-masked display columns.
' Deleting calls the shared database object first and then removes the grid row. Each catch block
' writes a distinct numeric code to the error log, so a log entry points to the method that
' failed.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class frm_Service_Info_ADMIN_List
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set only by FillGridWithData. The grid's data source, the item form and the row added in
    ''' StartOption_UNOS all share this view, so FillGridWithData must run before any add.
    ''' </summary>
    Private Var_CurrentDataView As DataView
    Private Var_CurrentDataTable As DataTable

    ''' <summary>
    ''' InitializeComponent must come first because Display_GUI and SetAllStaticStrings both use the
    ''' designer-created controls.
    ''' </summary>
    Public Sub New()
        ' INICIJALIZACIJA // INITIALIZATION
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("55107000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard equivalents of the on-screen buttons, which Display_GUI hides on the PC program
    ''' type. Escape closes the dialog with OK, while the Cancel button closes it with Cancel.
    ''' </summary>
    Private Sub frm_Service_Administrator_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F5 : StartOption_UNOS()
                Case Keys.F6 : StartOption_IZMJENA()
                Case Keys.F8 : StartOption_BRISANJE()
                Case Keys.F10 : memFrm_Calculator.ShowDialog()
                Case Keys.F11 : memFrm_Calendar.ShowDialog()
                Case Keys.Escape : Me.DialogResult = Windows.Forms.DialogResult.OK
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("55107001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The window caption and the headline label use the same string, so changing that value
    ''' changes both.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_Service_Administrator_MainLabel
            lbl_main.Text = frm_Service_Administrator_MainLabel
            lbl_Description.Text = frm_Service_Administrator_Description
            UltraButton_UPIS.Text = str_Btn_UNOS
            UltraButton_IZMJENA.Text = str_Btn_IZMJENA
            UltraButton_BRISI.Text = str_Btn_BRISANJE
            lab_F_options.Text = frm_Service_Administrator_Foption
        Catch ex As Exception
            mod_log_ErrorFileWrite("55107002" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The table and its DefaultView are both kept. Rows added through the view land in the same
    ''' table, and binding the view lets the grid show those rows without a reload.
    ''' </summary>
    Public Sub FillGridWithData(ByVal in_dtable As DataTable)
        Try
            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            UltraGrid_Main.DataSource = Var_CurrentDataView
        Catch ex As Exception
            mod_log_ErrorFileWrite("55107003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin styles to every control. It then picks one of two layouts from the
    ''' licence program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Description)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UPIS)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZMJENA)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            ' On PC the grid fills the form, every button is hidden, and only the F-key legend is
            ' shown. Any other program type shows the buttons and hides the legend.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_UPIS.Visible = False
                UltraButton_IZMJENA.Visible = False
                UltraButton_BRISI.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                lab_F_options.Visible = True
            Else
                UltraButton_UPIS.Visible = True
                UltraButton_IZMJENA.Visible = True
                UltraButton_BRISI.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("55107004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' GRID ADMIN DESNI -------------------------------------------------------------
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        ' Keeps the selection highlight on the row that is active, so the row that edit and delete
        ' act on is the one that looks selected.
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("55107005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' Every column is first hidden and made read-only, and then exactly three are shown at
        ' positions 0 to 2. The raw password and RF ID columns stay in the data but never appear,
        ' and only their masked copies are displayed.
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "adm_name", str_GridHeader_IME_I_PREZIME, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "adm_password_stars", str_GridHeader_SIFRA, "", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "adm_rf_id_stars", str_GridHeader_RF_ID, "", 160, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
        Catch ex As Exception
            mod_log_ErrorFileWrite("55107006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        ' The helper is given the button's Name, so renaming one of these four buttons changes
        ' which navigation step it performs.
        Try
            Dim in_Btn As Infragistics.Win.Misc.UltraButton
            in_Btn = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, in_Btn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("55107007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_UPIS.Click, UltraButton_IZMJENA.Click, UltraButton_BRISI.Click, UltraButton_Cancel.Click
        Try
            Dim in_Btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' The branch is chosen by the control's Name string, not by reference, so these
            ' literals must match the designer names.
            Select Case in_Btn.Name
                Case "UltraButton_UPIS" : StartOption_UNOS()
                Case "UltraButton_IZMJENA" : StartOption_IZMJENA()
                Case "UltraButton_BRISI" : StartOption_BRISANJE()
                Case "UltraButton_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("55107008" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Passes a fresh, empty administrator object to the item form, along with the current view.
    ''' Only on OK does it append a row built from the object the form returns, including the ID the
    ''' form assigned. This method makes no database call; it only updates the in-memory view.
    ''' </summary>
    Public Sub StartOption_UNOS()
        Try
            Dim Obj_frm_Service_Info_BusinessUnit_ItemMUP As New frm_Service_Info_ADMIN_Item
            Obj_frm_Service_Info_BusinessUnit_ItemMUP.Cur_AdminList_DView = Var_CurrentDataView
            Dim Obj_cls_ser_ADMINISTRATOR As New cls_ser_ADMINISTRATOR
            Obj_frm_Service_Info_BusinessUnit_ItemMUP.SetData(Obj_cls_ser_ADMINISTRATOR)
            Obj_frm_Service_Info_BusinessUnit_ItemMUP.ShowDialog()
            ' Repaints the list after the modal form closes and before the row work begins.
            Me.Refresh()
            Application.DoEvents()
            If (Obj_frm_Service_Info_BusinessUnit_ItemMUP.DialogResult = Windows.Forms.DialogResult.OK) Then
                ' AddNew returns a row that is still being edited; the EndEdit below commits it
                ' into the view and the table. Without EndEdit the row would stay pending.
                Dim drView As DataRowView = Var_CurrentDataView.AddNew
                drView.Item("adm_id_pk") = Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.ID
                drView.Item("adm_name") = Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.Name
                drView.Item("adm_password") = Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.Password
                drView.Item("adm_rf_id") = Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.RFID
                ' The masked columns are recomputed from the new values, because the grid shows
                ' only these and not the raw password or RF ID.
                drView.Item("adm_password_stars") = mod_public_Get_StarsPasswordString(Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.Password)
                drView.Item("adm_rf_id_stars") = mod_public_Get_StarsPasswordString(Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.RFID)
                drView.EndEdit()
                ' Selects the new row by matching the ID text in the key column.
                mod_ultra_grid_SelectRow(UltraGrid_Main, "adm_id_pk", CStr(Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.ID))
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("55107009" & vbNewLine & ex.ToString)
            ' The log gets the full exception, while the user sees a message built from the
            ' exception text.
            Dim in_txt As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim Frm_MB As New frm_Pub_MESSAGEBOX(in_txt, Enum_MessageBox.MSG_ERROR)
            Frm_MB.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when no row is active. Otherwise it copies the active row's cells through the
    ''' DB-to-app converters into an object and hands that object to the item form.
    ''' </summary>
    Public Sub StartOption_IZMJENA()
        Try
            Dim Obj_frm_Service_Info_BusinessUnit_ItemMUP As New frm_Service_Info_ADMIN_Item
            Obj_frm_Service_Info_BusinessUnit_ItemMUP.Cur_AdminList_DView = Var_CurrentDataView
            Dim Obj_cls_ser_ADMINISTRATOR As New cls_ser_ADMINISTRATOR

            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                Dim SelRow As UltraGridRow
                SelRow = UltraGrid_Main.ActiveRow
                Obj_cls_ser_ADMINISTRATOR.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelRow.Cells("adm_id_pk").Value))
                Obj_cls_ser_ADMINISTRATOR.Name = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Cells("adm_name").Value)
                Obj_cls_ser_ADMINISTRATOR.Password = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Cells("adm_password").Value)
                Obj_cls_ser_ADMINISTRATOR.RFID = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Cells("adm_rf_id").Value)
                Obj_frm_Service_Info_BusinessUnit_ItemMUP.SetData(Obj_cls_ser_ADMINISTRATOR)
                Obj_frm_Service_Info_BusinessUnit_ItemMUP.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                If (Obj_frm_Service_Info_BusinessUnit_ItemMUP.DialogResult = Windows.Forms.DialogResult.OK) Then
                    ' All six cells are written back, including both masked columns, so the
                    ' visible stars match the new password and RF ID.
                    SelRow.Cells("adm_id_pk").Value = Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.ID
                    SelRow.Cells("adm_name").Value = Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.Name
                    SelRow.Cells("adm_password").Value = Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.Password
                    SelRow.Cells("adm_rf_id").Value = Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.RFID
                    SelRow.Cells("adm_password_stars").Value = mod_public_Get_StarsPasswordString(Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.Password)
                    SelRow.Cells("adm_rf_id_stars").Value = mod_public_Get_StarsPasswordString(Obj_frm_Service_Info_BusinessUnit_ItemMUP.Var_CurrentObj.RFID)
                    ' Pushes the grid cell edits down into the bound DataView before the row is
                    ' reselected.
                    UltraGrid_Main.UpdateData()
                    ' The reselect uses the ID read from the row before the dialog opened, not the
                    ' ID returned by the form.
                    mod_ultra_grid_SelectRow(UltraGrid_Main, "adm_id_pk", CStr(Obj_cls_ser_ADMINISTRATOR.ID))
                    ' Scrolls the first row scroll region so the edited row is visible.
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(SelRow)
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("55107010" & vbNewLine & ex.ToString)
            Dim in_txt As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim Frm_MB As New frm_Pub_MESSAGEBOX(in_txt, Enum_MessageBox.MSG_ERROR)
            Frm_MB.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the active row into an object, refuses to remove the last remaining administrator, and
    ''' asks for confirmation. It then deletes from the database before deleting from the grid.
    ''' </summary>
    Public Sub StartOption_BRISANJE()
        Dim SelRow As UltraGridRow
        Dim Obj_cls_ser_ADMINISTRATOR As New cls_ser_ADMINISTRATOR
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                SelRow = UltraGrid_Main.ActiveRow
                Obj_cls_ser_ADMINISTRATOR.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(SelRow.Cells("adm_id_pk").Value))
                Obj_cls_ser_ADMINISTRATOR.Name = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Cells("adm_name").Value)
                Obj_cls_ser_ADMINISTRATOR.Password = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Cells("adm_password").Value)
                Obj_cls_ser_ADMINISTRATOR.RFID = mod_convert_data_DB_To_APP_Get_TEXT(SelRow.Cells("adm_rf_id").Value)
                ' Example: with one row in the grid, Count is 1, so an error is shown and nothing
                ' is deleted. With two rows, deletion is allowed and one row remains.
                If UltraGrid_Main.Rows.Count < 2 Then
                    Dim Frm_MB2 As New frm_Pub_MESSAGEBOX(frm_Service_Administrator_DeleteError_LastAdmin, Enum_MessageBox.MSG_ERROR)
                    Frm_MB2.ShowDialog()
                    Return
                End If
                Dim Frm_MB As New frm_Pub_MESSAGEBOX(frm_Service_Administrator_AskDelete, Enum_MessageBox.MSG_QUESTION)
                Frm_MB.ShowDialog()
                ' Any answer other than OK leaves both the database and the grid untouched.
                If Frm_MB.DialogResult <> Windows.Forms.DialogResult.OK Then Return
                Me.Refresh()
                Application.DoEvents()
                ' The database delete runs first. If it throws, the catch shows the error and the
                ' grid row is kept, so the list and the database stay in step.
                var_DatabaseObject.DBase_Servis_Delete_ADMINISTRATOR(Obj_cls_ser_ADMINISTRATOR.ID)
                ' The index is captured before the row is removed, because it is used afterwards
                ' to choose the row to select next.
                Dim ActRowIndex As Integer = SelRow.Index
                ' Passing False skips the grid's own delete prompt, since the user already
                ' confirmed above.
                SelRow.Delete(False)
                mod_ultra_grid_SelectRow(UltraGrid_Main, ActRowIndex)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("55107011" & vbNewLine & ex.ToString)
            Dim in_txt As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim Frm_MB As New frm_Pub_MESSAGEBOX(in_txt, Enum_MessageBox.MSG_ERROR)
            Frm_MB.ShowDialog()
        End Try
    End Sub


End Class
