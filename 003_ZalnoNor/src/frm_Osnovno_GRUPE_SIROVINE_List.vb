''' <summary>
''' Shows GRUPA_SIROVINA records in a grid and lets the user add, edit and delete them, either with
''' function keys or with on-screen buttons depending on the licensed program type. The caller must
''' call SetData before showing the form: it stores the list in Var_Current_List and binds its
''' DataView to the grid, and the add path writes straight into that view. Add and edit open
''' frm_Osnovno_GRUPE_SIROVINE_Item modally and copy its returned object into the bound data. Delete
''' first asks the database object for related data, confirms with the user, then removes the record
''' in the database and in the grid. Every method catches its own exceptions and logs them with a
''' fixed code; the three option procedures also show the error in a message box.
''' </summary>
Public Class frm_Osnovno_GRUPE_SIROVINE_List
    ''' <summary>
    ''' Holds the list whose Lista_DView is the grid's data source; it is set only by SetData, so
    ''' the add option fails with a null reference (caught and shown) if SetData was never called.
    ''' </summary>
    Public Var_Current_List As cls_osn_GRUPA_SIROVINA_List

    ''' <summary>
    ''' Styling runs before captions; if either throws, the error is logged and the form is still
    ''' created, possibly partly styled.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            '== REGION - DISPLAY
            Call Display_GUI()
            Call SetAllStaticStrings()
            '== REGION_END
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '== REGION - FORM EVENTS
    Private Sub frm_Osnovno_GRUPE_SIROVINE_List_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' F5, F6 and F8 run the same option procedures as the Upis, Izmjena and Brisi buttons,
            ' so keyboard and button paths stay identical.
            Select Case e.KeyCode
                Case Keys.F5
                    Call StartOption_GRUPE_SIROVINA_UPIS()

                Case Keys.F6
                    Call StartOption_GRUPE_SIROVINA_IZMJENA()

                Case Keys.F8
                    Call StartOption_GRUPE_SIROVINA_BRISANJE()

                Case Keys.F10
                    'Show Calculator
                    mod_STARTUP.memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    'Show Calendar
                    mod_STARTUP.memFrm_Calendar.ShowDialog()

                Case Keys.Escape
                    ' Setting DialogResult on a modally shown form closes it; Escape returns OK
                    ' while the Cancel button returns Cancel, so the caller can tell them apart.
                    Me.DialogResult = DialogResult.OK

                Case Keys.F7
                Case Keys.F9
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '== REGION_END

    '== REGION - STRINGS
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_admin_listSmall_Caption_1_GRUPA_SIROVINA
            Me.lbl_headline.Text() = frm_admin_listSmall_Caption_1_GRUPA_SIROVINA

            lab_F_options_1.Text = frm_admin_listSmall_Foption_1
            lab_F_options_2.Text = frm_admin_listSmall_Foption_2

            UltraButton_Upis.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisi.Text = str_Btn_BRISI

        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '== REGION_END

    '== REGION - DISPLAY DATA
    Public Sub SetData(in_List As cls_osn_GRUPA_SIROVINA_List)
        Try
            Var_Current_List = in_List
            ' The sort is set on the view before binding so rows appear by order index, and rows
            ' later added through AddNew are placed by the same sort once committed.
            Var_Current_List.Lista_DView.Sort = "gs_order_index"
            Me.UltraGrid_Main.DataSource = Var_Current_List.Lista_DView
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '== REGION_END

    '== REGION - GUI
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)

            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Upis)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' In PC mode the grid fills the form and all buttons are hidden, leaving the F-key
            ' labels as the only guide; in any other mode the buttons are shown and the labels
            ' hidden. Only the PC branch changes Dock.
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
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224004" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '== REGION_END

    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the highlighted selection in step with the active row, so keyboard or
            ' navigation-button movement also selects the row.
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224005" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' All columns are first hidden and made read-only, then only the three below are shown
        ' with header, width, alignment and position 0 to 2; gs_id_pk and gs_sysk_id_fk stay
        ' hidden but are still read by the edit and delete options.
        Try
            '== REGION - GRID COLUMS SET
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gs_order_index", str_GridHeader_RED, "", 30, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gs_name", str_GridHeader_GRUPA_SIROVINA, "", 160, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

            ' The caption ends with the row count, for example the caption text plus " 12" for
            ' twelve rows; the add and delete options rebuild it because this event does not rerun
            ' when rows change.
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_GRUPE_SIROVINA & " " & Me.UltraGrid_Main.Rows.Count
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224006" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '== REGION_END

    '== REGION - ULTRA BUTTON EVENTS
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            ' The button's control Name is what the navigation helper receives, so renaming these
            ' buttons changes which movement is performed.
            Dim tmpBtn_pressed As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Call mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, tmpBtn_pressed.Name)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Brisi.Click, UltraButton_Izmjena.Click, UltraButton_Upis.Click
        Try
            Dim tmpBtn_pressed As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch is by control Name string, so these literals must match the designer names
            ' exactly or the click does nothing.
            Select Case tmpBtn_pressed.Name
                Case "UltraButton_Upis"
                    Call StartOption_GRUPE_SIROVINA_UPIS()
                Case "UltraButton_Izmjena"
                    Call StartOption_GRUPE_SIROVINA_IZMJENA()
                Case "UltraButton_Brisi"
                    Call StartOption_GRUPE_SIROVINA_BRISANJE()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '== REGION_END

    '== REGION - OPTION PROCEDURES
    Public Sub StartOption_GRUPE_SIROVINA_UPIS()
        ' The dialog opens in new mode with no object; on OK the returned item is appended to the
        ' in-memory view only, and nothing here writes to the database, so the ID shown is
        ' whatever the item object carries.
        Try
            '== REGION INIT NEW CLASSES
            Dim frm_item As New frm_Osnovno_GRUPE_SIROVINE_Item

            '== STARTUP DIALOG
            frm_item.SetData(Nothing, Enum_DialogMode.VIEW_NEW)
            frm_item.ShowDialog()

            ' Repaints the list after the modal dialog closes, before the grid is changed.
            Me.Refresh()
            Call Application.DoEvents()

            If frm_item.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim newItem As cls_osn_GRUPA_SIROVINA_Item = CType(frm_item.var_CurrentObj, cls_osn_GRUPA_SIROVINA_Item)

                Dim newRow As DataRowView = Me.Var_Current_List.Lista_DView.AddNew

                newRow("gs_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(newItem.ID)

                newRow("gs_name") = mod_convert_data_APP_To_DB_Get_TEXT(newItem.Naziv)

                newRow("gs_order_index") = mod_convert_data_APP_To_DB_Get_INTEGER(newItem.ShowIndex)
                newRow("gs_sysk_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(newItem.Kategorija_ID)
                newRow("sysk_name") = mod_convert_data_APP_To_DB_Get_TEXT(newItem.Kategorija_Naziv)
                ' EndEdit commits the row created by AddNew; without it the row stays pending in
                ' the view and could be discarded by the next edit.
                newRow.EndEdit()

                ' Selection uses the hidden gs_id_pk value, so the new row is found wherever the
                ' order-index sort placed it.
                Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "gs_id_pk", newItem.ID)

                Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_GRUPE_SIROVINA & " " & Me.UltraGrid_Main.Rows.Count
            End If
        Catch ex As Exception
            ' The exception text goes through the database-message helper so the user sees a
            ' readable message, and the full text is still logged.
            Dim tmp_MsgText As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm_message As New frm_Pub_MESSAGEBOX(tmp_MsgText, Enum_MessageBox.MSG_ERROR)
            frm_message.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the active row's cells into a fresh item object, edits it in a modal dialog, and on
    ''' OK writes the returned values back into the same grid row.
    ''' </summary>
    Public Sub StartOption_GRUPE_SIROVINA_IZMJENA()
        Try

            '== REGION INIT NEW CLASSES
            Dim frm_item As New frm_Osnovno_GRUPE_SIROVINE_Item
            Dim cur_Obj As New cls_osn_GRUPA_SIROVINA_Item
            Dim current_Row As Infragistics.Win.UltraWinGrid.UltraGridRow
            '== REGION_END

            '== SWITCH EVENT
            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            Else
                current_Row = Me.UltraGrid_Main.ActiveRow
            End If
            '== REGION_END

            '== BIND OBJECT
            With current_Row
                cur_Obj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("gs_id_pk").Value)

                cur_Obj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("gs_name").Value)

                cur_Obj.ShowIndex = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("gs_order_index").Value)
                cur_Obj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(.Cells("gs_sysk_id_fk").Value)
                cur_Obj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(.Cells("sysk_name").Value)

                ' The dialog receives a copy built from the cells, not the row itself, so
                ' cancelling leaves the grid untouched.
                frm_item.SetData(cur_Obj, Enum_DialogMode.VIEW_EDIT)
                frm_item.ShowDialog()
            End With
            '== REGION_END

            Me.Refresh()
            Call Application.DoEvents()

            '== PROCESS DATA IN LIST
            If frm_item.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim newItem As cls_osn_GRUPA_SIROVINA_Item = CType(frm_item.var_CurrentObj, cls_osn_GRUPA_SIROVINA_Item)

                With current_Row
                    .Cells("gs_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(newItem.ID)

                    .Cells("gs_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(newItem.Naziv)

                    .Cells("gs_order_index").Value = mod_convert_data_APP_To_DB_Get_INTEGER(newItem.ShowIndex)
                    .Cells("gs_sysk_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(newItem.Kategorija_ID)
                    .Cells("sysk_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(newItem.Kategorija_Naziv)

                End With

                ' UpdateData pushes the cell edits down to the bound view; without it the changes
                ' could stay pending in the grid.
                Me.UltraGrid_Main.UpdateData()

                '=== SELECT CURRENT EDITED ROW
                Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "gs_id_pk", newItem.ID)
                ' The first row scroll region is assumed to exist; scrolling keeps the edited row
                ' visible if its order index moved it.
                Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(current_Row)
                '== REGION_END
            End If
        Catch ex As Exception
            Dim tmp_MsgText As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm_message As New frm_Pub_MESSAGEBOX(tmp_MsgText, Enum_MessageBox.MSG_ERROR)
            frm_message.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletion runs in three steps: fetch related data, confirm with the user, then delete in the
    ''' database before removing the grid row.
    ''' </summary>
    Public Sub StartOption_GRUPE_SIROVINA_BRISANJE()
        Try

            If Me.UltraGrid_Main.ActiveRow Is Nothing Then
                Exit Sub
            Else
                Dim current_Row As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow

                '== GET CURRENT ROW INDEX For DELETED ROW -> SELECT
                Dim old_row_index As Integer = current_Row.Index

                '== GET DATA FROM ROW
                Dim cID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(current_Row.Cells("gs_id_pk").Value)
                Dim cDisplayName As String = mod_convert_data_DB_To_APP_Get_TEXT(current_Row.Cells("gs_name").Value)

                '== CHECK FOR DATA
                Dim result_ds As DataSet = var_DatabaseObject.DBase_DeleteInfo_GRUPE_SIROVINA(cID)

                ' Any related rows in the first table switch to the detailed delete prompt listing
                ' them; an empty table falls back to a simple yes/no question. Either prompt must
                ' return OK to continue.
                If Not (result_ds.Tables(0).Rows.Count = 0) Then
                    Dim frm_items As New frm_Osn_DELETE_Ask()
                    frm_items.DisplayData(cDisplayName, Enum_Form_Data_DeleteAsk.GRUPE_SIROVINA, result_ds)
                    frm_items.ShowDialog()

                    If Not frm_items.DialogResult = Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If
                Else
                    '== ASK FOR DB - CHECK BEFORE
                    Dim frm_delete As New frm_Pub_MESSAGEBOX(str_frmGrupaSirovina_AskDelete, Enum_MessageBox.MSG_QUESTION)
                    frm_delete.ShowDialog()
                    If frm_delete.DialogResult <> Windows.Forms.DialogResult.OK Then Exit Sub
                End If

                Me.Refresh()
                Call Application.DoEvents()

                '== PROCESS DELETE
                ' --- DELETE IN DB 
                var_DatabaseObject.DBase_Delete_GRUPA_SIROVINA(cID)

                ' --- DELETE IN GRID
                current_Row.Delete(False)

                ' --- SELECT CURRENT INDEX ROW
                Call mod_ultra_grid_SelectRow(Me.UltraGrid_Main, old_row_index)
                Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_GRUPE_SIROVINA & " " & Me.UltraGrid_Main.Rows.Count

            End If
        Catch ex As Exception
            Dim tmp_MsgText As String = mod_PUBLIC_FUNCTIONS.mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm_message As New frm_Pub_MESSAGEBOX(tmp_MsgText, Enum_MessageBox.MSG_ERROR)
            frm_message.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("98224011" & vbNewLine & ex.ToString)
        End Try

    End Sub
    '== REGION_END

End Class
