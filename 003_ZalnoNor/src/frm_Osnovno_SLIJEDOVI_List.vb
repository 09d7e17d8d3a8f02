''' <summary>
''' A form that lists ordered records from a DataTable in an Infragistics grid, sorted by
''' ns_priority, and lets the user add, edit, delete and reorder them. Setdata binds the table's
''' default view, and the add, edit, delete and priority actions then change the bound rows. The
''' actions run from function keys when the program type is PC, or from on-screen buttons otherwise.
''' Deleting and swapping priorities also write to the database through var_DatabaseObject, while
''' adding and editing copy the item form's Var_CurObj back into the grid. Every method catches its
''' own exceptions and logs them with a numeric code; the StartOption methods also show an error
''' box.
''' </summary>
Public Class frm_Osnovno_SLIJEDOVI_List

    ''' <summary>
    ''' The sorted default view of the bound table, set only by Setdata. StartOption_UNOS adds rows
    ''' through it and the grid caption reports its Count, so both need Setdata to have run first.
    ''' </summary>
    Private Var_CurrentDataView As Data.DataView
    Private Var_CurrentDataTable As Data.DataTable

    ''' <summary>
    ''' Display_GUI runs before SetAllStaticStrings: the first sets colours and visibility, the
    ''' second sets texts. An exception here is logged and not rethrown, so the form still gets
    ''' constructed.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("329800" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_Osn_Narudzba_Slijedovi_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            ' F5, F6, F8 and F3 start the same actions as the four on-screen buttons, so PC mode,
            ' which hides those buttons, keeps full access. F4, F7 and F9 match but do nothing.
            Select Case e.KeyCode
                Case Keys.F5
                    StartOption_UNOS()
                Case Keys.F6
                    StartOption_IZMJENA()
                Case Keys.F8
                    StartOption_BRISANJE()
                Case Keys.F3
                    StartOption_PRIORITET()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Escape closes a modal form with OK, while the Cancel button returns Cancel,
                    ' so callers can tell the two exits apart.
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.F4

                Case Keys.F7

                Case Keys.F9

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("329801" & vbNewLine & ex.ToString)
        End Try
    End Sub

    'Everything of SET_STATIC Strings
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_admin_NarSlijed_MainLabel
            lbl_main.Text = frm_admin_NarSlijed_MainLabel
            lbl_Description.Text = frm_admin_NarSlijed_Description
            'Button strings
            UltraButton_UPIS.Text = str_Btn_UNOS_SLIJEDA
            UltraButton_IZMJENA.Text = str_Btn_IZMJENA_SLIJEDA
            UltraButton_BRISI.Text = str_Btn_BRISANJE_SLIJEDA
            UltraButton_Prioritet.Text = str_Btn_IZMJENA_PRIORITETA

            lab_F_options_1.Text = frm_admin_NarSlijed_Foption_1
            lab_F_options_2.Text = frm_admin_NarSlijed_Foption_2


        Catch ex As Exception
            mod_log_ErrorFileWrite("329802" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the table's DefaultView rather than a new view, so the ns_priority sort also applies
    ''' to anything else bound to that default view. For example, a table of 12 rows makes the
    ''' caption read the grid caption text followed by " 12".
    ''' </summary>
    Public Sub Setdata(ByVal in_dtable As Data.DataTable)
        Try

            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            ' With this sort, rows added or whose priority changes take their place by priority,
            ' not by insertion order. This is why later code finds rows again by ns_id_pk instead
            ' of by index.
            Var_CurrentDataView.Sort = "ns_priority"
            UltraGrid_Main.DataSource = Var_CurrentDataView

            UltraGrid_Main.Text = frm_admin_NarSlijed_gridCaption & " " & CStr(Var_CurrentDataView.Count)

        Catch ex As Exception
            mod_log_ErrorFileWrite("329803" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Display_GUI()

        Try
            'Common Forms GUI Element
            'back color , forecolor 
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Description)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UPIS)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZMJENA)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Prioritet)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' PC mode lets the grid fill the form, hides every button and shows the F-key hint
            ' labels. Any other program type does the reverse, for touch use without a keyboard.
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_UPIS.Visible = False
                UltraButton_IZMJENA.Visible = False
                UltraButton_BRISI.Visible = False
                UltraButton_Prioritet.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else
                UltraButton_UPIS.Visible = True
                UltraButton_IZMJENA.Visible = True
                UltraButton_BRISI.Visible = True
                UltraButton_Prioritet.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("329804" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Scans every grid row and compares its ns_priority with inPriority. If several rows share the
    ''' number, the last match wins. The result is -1 when nothing matches or on error. Example:
    ''' with priorities 1, 2, 3 in grid order, inPriority 2 returns index 1.
    ''' </summary>
    Function GetRowIndexByPriority(ByVal inPriority As Integer)

        Dim i As Integer
        Dim PriorityRowIndex As Integer
        Try

            Dim RowCount As Integer
            RowCount = UltraGrid_Main.Rows.Count()
            PriorityRowIndex = -1

            For i = 0 To RowCount - 1
                If mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(i).Cells("ns_priority").Value) = inPriority Then
                    PriorityRowIndex = UltraGrid_Main.Rows(i).Index
                End If
            Next
            Return PriorityRowIndex

        Catch ex As Exception
            mod_log_ErrorFileWrite("329820" & vbNewLine & ex.ToString)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Picks the input dialog by program type. Callers treat -1 (error) and -2 (dialog not
    ''' confirmed) as "abort".
    ''' </summary>
    Function GetNewPriorityNumber(ByVal CurPriorityNr As Integer) As Integer

        Try

            Dim RetVal As Integer
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                RetVal = GetNewPriorityNumber_PC(CurPriorityNr)
            Else
                RetVal = GetNewPriorityNumber_TOUCH(CurPriorityNr)
            End If

            Return RetVal

        Catch ex As Exception
            mod_log_ErrorFileWrite("329821" & vbNewLine & ex.ToString)
            Return -1
        End Try

    End Function

    ''' <summary>
    ''' Opens a number input preloaded with the current priority. A value that CInt cannot convert
    ''' lands in the Catch and gives -1.
    ''' </summary>
    Function GetNewPriorityNumber_PC(ByVal CurPriorityNr As Integer) As Integer

        Try

            Dim frm As New frm_Input_NUMBER(frm_admin_NarSlijed_Msg_ChangePriority, CurPriorityNr, Enum_InsertNumber.NR_INTEGER)
            frm.ShowDialog()

            If (frm.DialogResult = DialogResult.OK) Then
                Return CInt(frm.newValue)

            Else
                Return -2
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("329822" & vbNewLine & ex.ToString)
            Return -1
        End Try

    End Function

    Function GetNewPriorityNumber_TOUCH(ByVal CurPriorityNr As Integer) As Integer

        Try

            ' SetData must come before ShowDialog on this shared keyboard instance, so it shows
            ' the current priority and not a value left from an earlier use.
            memFrm_Touch_Keyboard_NUMBER.SetData(CurPriorityNr, frm_admin_NarSlijed_Msg_ChangePriority, False)
            memFrm_Touch_Keyboard_NUMBER.ShowDialog()
            If (memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK) Then
                Dim keyboardValue As Integer = CInt(memFrm_Touch_Keyboard_NUMBER.keyboard_Value)

                Return keyboardValue

            Else
                Return -2
            End If


        Catch ex As Exception
            mod_log_ErrorFileWrite("329823" & vbNewLine & ex.ToString)
            Return -1
        End Try

    End Function

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' Makes the selection highlight follow the active row when it moves by keyboard, by
            ' the navigation buttons or by code.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("329812" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            'Hide all columns and set caption of the visible columns
            ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_priority", str_GridHeader_PRIORITET, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_naziv_long", str_GridHeader_NAZIV_SLIJEDA, "", 270, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ns_naziv_short", str_GridHeader_OZNAKA, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

        Catch ex As Exception
            mod_log_ErrorFileWrite("329813" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The four navigation buttons share this handler, which passes the clicked button's Name on to
    ''' the grid helper.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_up.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("329806" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Prioritet.Click, UltraButton_BRISI.Click, UltraButton_Cancel.Click, UltraButton_IZMJENA.Click, UltraButton_UPIS.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch uses the designer names as string literals. Renaming a button without
            ' changing its literal here makes its click do nothing, because no Case matches.
            Select Case btn.Name


                Case "UltraButton_UPIS"
                    StartOption_UNOS()
                Case "UltraButton_IZMJENA"
                    StartOption_IZMJENA()
                Case "UltraButton_BRISI"
                    StartOption_BRISANJE()
                Case "UltraButton_Prioritet"
                    StartOption_PRIORITET()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("329807" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the item form in VIEW_NEW mode with an empty item. On OK it appends the form's
    ''' resulting values as a new row. This method makes no database call of its own; the grid only
    ''' receives what the item form returns.
    ''' </summary>
    Public Sub StartOption_UNOS()

        Try
            Dim frm_item As New frm_Osnovno_SLIJEDOVI_Item
            Dim zu_item As New cls_osn_SLIJED_Item

            frm_item.SetData(zu_item, Enum_DialogMode.VIEW_NEW)
            frm_item.ShowDialog()

            ' Repaints the list after the modal dialog closes, before more work runs on this
            ' thread.
            Me.Refresh()
            Application.DoEvents()

            If (frm_item.DialogResult = Windows.Forms.DialogResult.OK) Then

                ' AddNew starts a pending row in the sorted view, and EndEdit commits it to the
                ' table. The row then moves to its priority position, so it is found again by
                ' ns_id_pk and the caption count is refreshed.
                Dim drV As Data.DataRowView = Var_CurrentDataView.AddNew()
                drV.Item("ns_id_pk") = frm_item.Var_CurObj.ID
                drV.Item("ns_priority") = frm_item.Var_CurObj.Prioritet
                drV.Item("ns_naziv_long") = frm_item.Var_CurObj.Naziv
                drV.Item("ns_naziv_short") = frm_item.Var_CurObj.Oznaka
                drV.EndEdit()

                'Find newly inserted row
                mod_ultra_grid_SelectRow(UltraGrid_Main, "ns_id_pk", CStr(frm_item.Var_CurObj.ID))
                UltraGrid_Main.Text = frm_admin_NarSlijed_gridCaption & " " & CStr(Var_CurrentDataView.Count)

            End If
            ' The item form is disposed on the normal path after its result has been read.
            frm_item.Dispose()

        Catch ex As Exception

            ' Logs the exception, then shows the user a message built from the exception text by
            ' mod_public_Get_DBase_ErrorMessage.
            mod_log_ErrorFileWrite("329816" & vbNewLine & ex.ToString)
            Dim StrErrorMessage As String
            StrErrorMessage = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(StrErrorMessage, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the active row into an item and opens it in VIEW_EDIT mode. On OK it writes all four
    ''' values back, including ID, and calls UpdateData so the edits reach the bound DataTable. A
    ''' changed priority can re-sort the row, so it is selected again by ID and scrolled into view.
    ''' With no active row, nothing is shown.
    ''' </summary>
    Public Sub StartOption_IZMJENA()

        Try

            Dim frm_item As New frm_Osnovno_SLIJEDOVI_Item
            Dim zu_item As New cls_osn_SLIJED_Item
            Dim activeRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            If (UltraGrid_Main.ActiveRow IsNot Nothing) Then

                activeRow = UltraGrid_Main.ActiveRow
                zu_item.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(activeRow.Cells("ns_id_pk").Value))
                zu_item.Prioritet = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(activeRow.Cells("ns_priority").Value))
                zu_item.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(activeRow.Cells("ns_naziv_long").Value)
                zu_item.Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(activeRow.Cells("ns_naziv_short").Value)


                frm_item.SetData(zu_item, Enum_DialogMode.VIEW_EDIT)
                frm_item.ShowDialog()

                Me.Refresh()
                Application.DoEvents()

                If (frm_item.DialogResult = Windows.Forms.DialogResult.OK) Then

                    activeRow.Cells("ns_id_pk").Value = frm_item.Var_CurObj.ID
                    activeRow.Cells("ns_priority").Value = frm_item.Var_CurObj.Prioritet
                    activeRow.Cells("ns_naziv_long").Value = frm_item.Var_CurObj.Naziv
                    activeRow.Cells("ns_naziv_short").Value = frm_item.Var_CurObj.Oznaka
                    UltraGrid_Main.UpdateData()

                    'Find edited row
                    mod_ultra_grid_SelectRow(UltraGrid_Main, "ns_id_pk", CStr(frm_item.Var_CurObj.ID))
                    ' Scrolls the first row scroll region to the edited row object, wherever the
                    ' sort has placed it.
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(activeRow)
                End If

            End If
            frm_item.Dispose()


        Catch ex As Exception
            mod_log_ErrorFileWrite("329817" & vbNewLine & ex.ToString)
            Dim StrErrorMessage As String
            StrErrorMessage = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(StrErrorMessage, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the active record from the database first and only then removes
    ''' the grid row. Delete(False) skips the grid's own confirmation prompt, since the message box
    ''' has already asked.
    ''' </summary>
    Public Sub StartOption_BRISANJE()

        Try
            If (UltraGrid_Main.ActiveRow IsNot Nothing) Then
                Dim zu_item As New cls_osn_SLIJED_Item
                Dim activeRow As Infragistics.Win.UltraWinGrid.UltraGridRow

                activeRow = UltraGrid_Main.ActiveRow
                zu_item.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(activeRow.Cells("ns_id_pk").Value))
                zu_item.Prioritet = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(activeRow.Cells("ns_priority").Value))
                zu_item.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(activeRow.Cells("ns_naziv_long").Value)
                zu_item.Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(activeRow.Cells("ns_naziv_short").Value)

                Dim CurRowindex As Integer

                'Question Brisanja
                Dim frmDelete As New frm_Pub_MESSAGEBOX(frm_admin_NarSlijed_Msg_AskDelete, Enum_MessageBox.MSG_QUESTION)
                frmDelete.ShowDialog()
                ' Any answer other than OK leaves both the database and the grid unchanged.
                If (frmDelete.DialogResult <> Windows.Forms.DialogResult.OK) Then Exit Sub

                Me.Refresh()
                Application.DoEvents()

                'Delete From Database
                CurRowindex = activeRow.Index
                var_DatabaseObject.DBase_Delete_NARUDZBE_SLIJEDOVI(zu_item)

                'delete from datatable binded to Grid 
                activeRow.Delete(False)

                ' Renumbers the remaining rows 1..n in grid order and writes each number to the
                ' database, which closes the gap. Example: priorities 1, 2, 3, 4 with 2 deleted
                ' become 1, 3, 4 and then 1, 2, 3. This costs one database update per remaining
                ' row.
                Dim cnt As Integer
                Dim i As Integer
                cnt = UltraGrid_Main.Rows.Count()

                For i = 0 To cnt - 1
                    Dim CurId As Integer
                    CurId = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(i).Cells("ns_id_pk").Value)
                    ' Assigning i + 1 in the current row order keeps every row's relative order,
                    ' so the renumbering does not reshuffle the sorted rows.
                    UltraGrid_Main.Rows(i).Cells("ns_priority").Value = i + 1
                    var_DatabaseObject.DBase_Update_NARUDZBE_PRIORITY(CurId, i + 1)
                Next

                mod_ultra_grid_SelectRow(UltraGrid_Main, CurRowindex)
                UltraGrid_Main.Text = frm_admin_NarSlijed_gridCaption & " " & CStr(Var_CurrentDataView.Count)

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("329818" & vbNewLine & ex.ToString)
            Dim StrErrorMessage As String
            StrErrorMessage = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(StrErrorMessage, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Swaps priorities between the active row and the row that already holds the number the user
    ''' enters. Example: the active row has 2 and the user enters 5; the active row gets 5 and the
    ''' former holder of 5 gets 2. The set of priority numbers therefore never changes.
    ''' </summary>
    Public Sub StartOption_PRIORITET()

        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                Dim Activerow As Infragistics.Win.UltraWinGrid.UltraGridRow
                Dim zu_item As New cls_osn_SLIJED_Item

                'fill up current item values
                Activerow = UltraGrid_Main.ActiveRow
                zu_item.ID = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Activerow.Cells("ns_id_pk").Value))
                zu_item.Prioritet = CInt(mod_convert_data_DB_To_APP_Get_INTEGER(Activerow.Cells("ns_priority").Value))
                zu_item.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(Activerow.Cells("ns_naziv_long").Value)
                zu_item.Oznaka = mod_convert_data_DB_To_APP_Get_TEXT(Activerow.Cells("ns_naziv_short").Value)

                Dim CurPriorityNr As Integer
                CurPriorityNr = GetNewPriorityNumber(zu_item.Prioritet)
                ' -1 means the input failed and -2 means it was not confirmed; both leave
                ' everything unchanged.
                If (CurPriorityNr = -1 Or CurPriorityNr = -2) Then Exit Sub

                Dim CurRowindex As Integer
                CurRowindex = GetRowIndexByPriority(CurPriorityNr)

                'if priority number is not found then Error 
                If (CurRowindex = -1) Then

                    Dim frm_Error As New frm_Pub_MESSAGEBOX(frm_admin_NarSlijed_Msg_NewPriorityError, Enum_MessageBox.MSG_ERROR)
                    frm_Error.ShowDialog()
                    Exit Sub

                End If

                ' Find Id of item with current new Priority number (stored in curRowindex)
                Dim CurId As Integer
                Dim RetVal As Integer
                ' The other row's ID is read before any cell changes, while its index still points
                ' to it. Entering the active row's own number makes both updates write the same
                ' value, so nothing changes.
                CurId = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(CurRowindex).Cells("ns_id_pk").Value)

                'Update Database
                RetVal = var_DatabaseObject.DBase_Update_NARUDZBE_PRIORITY(zu_item.ID, CurPriorityNr)
                ' The database is updated for both rows before the grid cells are, so a failure in
                ' the first update leaves the grid untouched.
                RetVal = var_DatabaseObject.DBase_Update_NARUDZBE_PRIORITY(CurId, zu_item.Prioritet)

                'Update Items DataTable that is binded to grid
                Activerow.Cells("ns_priority").Value = CurPriorityNr
                ' Both cells are set and then committed with UpdateData. The re-sort moves the two
                ' rows, so the moved row is found again by its ID rather than by index.
                UltraGrid_Main.Rows(CurRowindex).Cells("ns_priority").Value = zu_item.Prioritet
                UltraGrid_Main.UpdateData()

                'Find moved row
                mod_ultra_grid_SelectRow(UltraGrid_Main, "ns_id_pk", CStr(zu_item.ID))
                UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(Activerow)
            End If
        Catch ex As Exception
            ' Same error handling as the other actions: log, show a message derived from the
            ' exception, then log again.
            mod_log_ErrorFileWrite("329819" & vbNewLine & ex.ToString)
            Dim StrErrorMessage As String
            StrErrorMessage = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm As New frm_Pub_MESSAGEBOX(StrErrorMessage, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

End Class
