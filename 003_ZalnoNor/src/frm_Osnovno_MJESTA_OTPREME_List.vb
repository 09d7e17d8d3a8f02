''' <summary>
''' Shows a list of records in a grid, with the columns mo_id_pk, mo_oznaka and mo_note, and lets
''' the user add, edit or delete them with function keys or with on-screen buttons. The caller
''' supplies a DataTable through SetData, and the grid binds to it. Add and edit open
''' frm_Osnovno_MJESTA_OTPREME_Item as a modal dialog and copy the record it returns back into the
''' bound rows. Delete first asks the database object whether anything depends on the record, then
''' asks the user to confirm, then deletes in the database and in the grid. Every handler catches
''' its own exceptions and logs them with a fixed numeric code, so a failure never leaves the form.
''' </summary>
Public Class frm_Osnovno_MJESTA_OTPREME_List


    ''' <summary>
    ''' Set only by SetData; StartOption_MJESTA_OTPREME_UPIS calls AddNew on it, so SetData must run
    ''' before a record can be added.
    ''' </summary>
    Public Var_CurrentDataView As DataView

    Public Var_CurrentDataTable As DataTable

    ''' <summary>
    ''' Styling runs before the texts are assigned; an exception in either step is only logged, and
    ''' the form is still constructed.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()

            SetAllStaticStrings()


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226000" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' F5, F6 and F8 run the same routines as the Upis, Izmjena and Brisi buttons, so keyboard use
    ''' and touch use stay identical.
    ''' </summary>
    Private Sub frm_Osnovno_MJESTA_OTPREME_List_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try

            Select Case e.KeyCode
                Case Keys.F5
                    StartOption_MJESTA_OTPREME_UPIS()
                Case Keys.F6
                    StartOption_MJESTA_OTPREME_IZMJENA()
                Case Keys.F8
                    StartOption_MJESTA_OTPREME_BRISANJE()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Escape returns OK, while the Cancel button returns Cancel, so the caller can
                    ' tell these two ways of closing apart.
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                ' F7, F9 and every other key fall through without any action.
                Case Keys.F7
                Case Keys.F9
                Case Else

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226001" & vbNewLine & ex.ToString)

        End Try

    End Sub
    Sub SetAllStaticStrings()

        Try

            ' The window title and the headline label share one caption string.
            Me.Text = mod_LANGUAGE.frm_admin_listSmall_Caption_1_MJESTA_OTPREME
            Me.lbl_headline.Text = mod_LANGUAGE.frm_admin_listSmall_Caption_1_MJESTA_OTPREME

            Me.lab_F_options_1.Text = mod_LANGUAGE.frm_admin_listSmall_Foption_1
            Me.lab_F_options_2.Text = mod_LANGUAGE.frm_admin_listSmall_Foption_2

            Me.UltraButton_Upis.Text = str_Btn_UNOS
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA
            Me.UltraButton_Brisi.Text = str_Btn_BRISI

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226002" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Passing Nothing makes DefaultView throw; the exception is only logged, the table field
    ''' becomes Nothing, and the view keeps its old value.
    ''' </summary>
    Sub SetData(ByVal in_dtable As DataTable)

        Try

            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView

            ' Binding a DataTable goes through its DefaultView, so rows added through
            ' Var_CurrentDataView appear in the grid.
            UltraGrid_Main.DataSource = Var_CurrentDataTable

        Catch ex As Exception

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226003" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Applies the shared skin to every control and then picks one of two layouts, based on the
    ''' licensed program type.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)


            ' In PC mode the grid fills the form, and the on-screen buttons give way to the F-key
            ' hint labels; in any other mode the buttons are shown and the labels are hidden.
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
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226004" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Selects the row that has just become active, so the highlight follows keyboard and button
    ''' navigation.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226005" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Hides every column and then shows only the two text columns; mo_id_pk stays hidden but is
    ''' still read from the cells by edit and delete.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "mo_oznaka", mod_LANGUAGE.str_GridHeader_NAZIV, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "mo_note", mod_LANGUAGE.str_GridHeader_OPIS, "", 180, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

            ' The grid caption carries the row count, for example the caption text followed by "
            ' 12" for twelve rows; add and delete rebuild it the same way.
            Me.UltraGrid_Main.Text = mod_LANGUAGE.frm_admin_listSmall_gridCaption_MJESTA_OTPREME & " " & UltraGrid_Main.Rows.Count

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226006" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' The helper receives the button's Name, so renaming these buttons changes the navigation it
    ''' performs.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                        UltraButton_page_up.Click, _
                        UltraButton_up.Click, _
                        UltraButton_down.Click, _
                        UltraButton_page_down.Click

        Try

            Dim CurrentButton As Infragistics.Win.Misc.UltraButton = sender

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CurrentButton.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226007" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on the control name as a string; renaming a button in the designer stops its case
    ''' from matching, without any error.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                        UltraButton_Upis.Click, _
                        UltraButton_Izmjena.Click, _
                        UltraButton_Brisi.Click, _
                        UltraButton_Cancel.Click

        Try

            Dim CurrentButton As Infragistics.Win.Misc.UltraButton = sender

            Select Case CurrentButton.Name

                Case "UltraButton_Upis"

                    StartOption_MJESTA_OTPREME_UPIS()

                Case "UltraButton_Izmjena"

                    StartOption_MJESTA_OTPREME_IZMJENA()

                Case "UltraButton_Brisi"

                    StartOption_MJESTA_OTPREME_BRISANJE()

                Case "UltraButton_Cancel"

                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226008" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the item dialog in new mode with no record; only an OK result changes the list.
    ''' </summary>
    Public Sub StartOption_MJESTA_OTPREME_UPIS()

        Try

            Using frm As New frm_Osnovno_MJESTA_OTPREME_Item

            frm.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)

            frm.ShowDialog()

            ' Repaints the list before the grid is modified, once the modal dialog has closed.
            Me.Refresh()

            Application.DoEvents()

            If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim curNewRecord As cls_osn_MJESTO_OTPREME_Item = frm.var_CurrentMjestoOtpreme

                ' AddNew appends a pending row to the view, and the returned record's fields are
                ' converted into database-side values before they are stored.
                Dim CurrentRowView As DataRowView = Var_CurrentDataView.AddNew

                CurrentRowView.Item("mo_id_pk") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(curNewRecord.ID)
                CurrentRowView.Item("mo_oznaka") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(curNewRecord.Oznaka)
                CurrentRowView.Item("mo_note") = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(curNewRecord.Opis)

                ' Commits the pending row into the table; without EndEdit the new row is not yet
                ' committed to the table.
                CurrentRowView.EndEdit()

                ' Finds the new row by its key, compared as a string, and makes it the selected
                ' row.
                mod_ultra_grid_SelectRow(UltraGrid_Main, "mo_id_pk", CStr(curNewRecord.ID))

                Me.UltraGrid_Main.Text = mod_LANGUAGE.frm_admin_listSmall_gridCaption_MJESTA_OTPREME & " " & UltraGrid_Main.Rows.Count

            End If

            End Using

        Catch ex As Exception

            ' Any exception in this routine is shown to the user as a database-style message and
            ' is also logged.
            Dim info As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim MsgBox As New frm_Pub_MESSAGEBOX(info, Enum_MessageBox.MSG_ERROR)

            MsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226009" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Does nothing when no row is active; otherwise it copies the active row into a new item
    ''' object and opens the dialog in edit mode.
    ''' </summary>
    Public Sub StartOption_MJESTA_OTPREME_IZMJENA()

        Try

            Dim CurrentRow As Infragistics.Win.UltraWinGrid.UltraGridRow

            Using frm As New frm_Osnovno_MJESTA_OTPREME_Item

            Dim curRecord As New cls_osn_MJESTO_OTPREME_Item

            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                CurrentRow = UltraGrid_Main.ActiveRow

                curRecord.ID = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(CurrentRow.Cells("mo_id_pk").Value)
                curRecord.Oznaka = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurrentRow.Cells("mo_oznaka").Value)
                curRecord.Opis = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurrentRow.Cells("mo_note").Value)

                frm.DisplayData(curRecord, Enum_DialogMode.VIEW_EDIT)

                frm.ShowDialog()

                Me.Refresh()

                Application.DoEvents()

                If frm.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' The returned values overwrite the cells of the same grid row that was
                    ' captured before the dialog opened.
                    Dim curNewRecord As cls_osn_MJESTO_OTPREME_Item = frm.var_CurrentMjestoOtpreme

                    CurrentRow.Cells("mo_id_pk").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_INTEGER(curNewRecord.ID)
                    CurrentRow.Cells("mo_oznaka").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(curNewRecord.Oznaka)
                    CurrentRow.Cells("mo_note").Value = mod_CONVERT_DATA.mod_convert_data_APP_To_DB_Get_TEXT(curNewRecord.Opis)

                    ' Pushes the changed cell values down into the bound DataTable.
                    UltraGrid_Main.UpdateData()

                    mod_ultra_grid_SelectRow(UltraGrid_Main, "mo_id_pk", CStr(curNewRecord.ID))

                    ' After reselecting by ID, scrolls the edited row into view in the first
                    ' scroll region.
                    Me.UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(CurrentRow)

                End If


            End If

            End Using

        Catch ex As Exception

            Dim info As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim MsgBox As New frm_Pub_MESSAGEBOX(info, Enum_MessageBox.MSG_ERROR)

            MsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226010" & vbNewLine & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Deletes the active row, but only if the dependency check returns no rows and the user
    ''' confirms; otherwise it stops without changing anything.
    ''' </summary>
    Public Sub StartOption_MJESTA_OTPREME_BRISANJE()

        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                Dim CurrentRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow

                ' The position is captured before deletion so that the selection can move to
                ' whichever row then takes that position; for example, deleting index 3 of five
                ' rows selects the former index 4.
                Dim curIndex As Integer = CurrentRow.Index

                Dim curID As Integer = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_INTEGER(CurrentRow.Cells("mo_id_pk").Value)
                Dim cuurOznaka As String = mod_CONVERT_DATA.mod_convert_data_DB_To_APP_Get_TEXT(CurrentRow.Cells("mo_oznaka").Value)

                Dim ds As DataSet = var_DatabaseObject.DBase_DeleteInfo_MJESTA_OTPREME(curID)

                ' Any row in the first returned table blocks the deletion; for example, a count of
                ' 2 shows frm_Osn_DELETE_Error with that data set, and the routine exits.
                If ds.Tables(0).Rows.Count <> 0 Then

                    Dim frmInfo As New frm_Osn_DELETE_Error

                    frmInfo.DisplayData(cuurOznaka, Enum_Form_Data_DeleteError.MJESTA_OTPREME, ds)

                    frmInfo.ShowDialog()

                    Exit Sub

                End If

                ''asking for delete
                Dim MsgBox As New frm_Pub_MESSAGEBOX(str_frmMjestaOtpreme_AskDelete, Enum_MessageBox.MSG_QUESTION)

                MsgBox.ShowDialog()

                ' Any result other than OK, including closing the box, cancels the deletion.
                If MsgBox.DialogResult <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                Me.Refresh()

                Application.DoEvents()

                ''Commit delete
                var_DatabaseObject.DBase_Delete_MJESTA_OTPREME(curID)

                ' The grid row is removed only after the database delete call has returned; if
                ' that call throws, the catch block runs and the row stays. False skips the grid's
                ' own confirmation, since the user has already confirmed.
                CurrentRow.Delete(False)

                mod_ultra_grid_SelectRow(UltraGrid_Main, curIndex)

                ' Refreshes the row count in the caption after the removal.
                Me.UltraGrid_Main.Text = mod_LANGUAGE.frm_admin_listSmall_gridCaption_MJESTA_OTPREME & " " & UltraGrid_Main.Rows.Count

            End If

        Catch ex As Exception

            Dim info As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim MsgBox As New frm_Pub_MESSAGEBOX(info, Enum_MessageBox.MSG_ERROR)

            MsgBox.ShowDialog()

            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98226011" & vbNewLine & ex.ToString)

        End Try

    End Sub

End Class
