' Shows the payment-method list in a grid and lets the user add, edit and delete entries through
' the item dialog. SetData binds a caller-supplied DataTable's default view, sorted by np_sort, to
' the grid. F5/F6/F8 and the toolbar buttons both lead to the same StartOption_ routines.
' Display_GUI shows either the buttons or the F-key hint labels, depending on the program type.
' Add and edit write the dialog's result straight into the bound view or row instead of reloading
' the table, while delete calls the database object first and then drops the grid row. The row
' named by Config_VrstaPlacanja_OSTALO cannot be edited or deleted.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid

Public Class frm_Osnovno_NACINI_PLACANJA_List

    '1.11.2016.
    Public Var_CurrentDataView As DataView
    Public Var_CurrentDataTable As DataTable


    ''' <summary>
    ''' Display_GUI runs before SetAllStaticStrings, so styling and visibility are in place before
    ''' captions are filled. Any exception is only logged, so the form is still created even if
    ''' setup fails partway.
    ''' </summary>
    Public Sub New()

        Try

            ' This call is required by the designer. 
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

            Display_GUI()

            SetAllStaticStrings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("98227000" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Keyboard entry points mirror the toolbar buttons. Escape closes with OK, while the Cancel
    ''' button closes with Cancel. F7 and F9 are listed only so that they do nothing.
    ''' </summary>
    Private Sub frm_Osnovno_NACINI_PLACANJA_List_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try

            Select Case e.KeyCode

                Case Keys.F5
                    StartOption_NACINI_PLACANJA_UPIS()

                Case Keys.F6

                    StartOption_NACINI_PLACANJA_IZMJENA()

                Case Keys.F8

                    StartOption_NACINI_PLACANJA_BRISANJE()

                Case Keys.F10
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()

                Case Keys.Escape
                    Me.DialogResult = DialogResult.OK

                ' Intentionally empty case: these keys are swallowed without action.
                Case Keys.F7, Keys.F9


            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("98227001" & vbNewLine & ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Fills all visible texts from shared string values. The form title and the headline use the
    ''' same caption.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            Me.Text = frm_admin_listSmall_Caption_1_NACINI_PLACANJA

            lbl_headline.Text = frm_admin_listSmall_Caption_1_NACINI_PLACANJA

            lbl_description.Text = frm_admin_listSmall_NaciniPlacanja_Description

            lab_F_options_1.Text = frm_admin_listSmall_Foption_1
            lab_F_options_2.Text = frm_admin_listSmall_Foption_2

            'Ultra toolbar
            UltraButton_Upis.Text = str_Btn_UNOS
            UltraButton_Izmjena.Text = str_Btn_IZMJENA
            UltraButton_Brisi.Text = str_Btn_BRISI

        Catch ex As Exception
            mod_log_ErrorFileWrite("98227002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Binds the table's DefaultView, so the np_sort ordering is set on that shared view rather
    ''' than on a private copy. Rows added later through the view drop into place by their sort
    ''' value. If in_dtable is Nothing, the exception is logged and the grid keeps its previous
    ''' source.
    ''' </summary>
    Public Sub SetData(in_dtable As DataTable)

        '1.11.2016.

        Try

            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            ' Sorting by np_sort means that editing a row's sort value can move that row within
            ' the grid.
            Var_CurrentDataView.Sort = "np_sort"
            UltraGrid_Main.DataSource = Var_CurrentDataView


        Catch ex As Exception
            mod_log_ErrorFileWrite("98227003" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Returns one more than the largest np_sort among the grid rows, ignoring the row whose name
    ''' is the literal "OSTALO". For example, sorts 1, 2, 3 plus OSTALO at 99 give 4. An empty grid
    ''' gives 0 + 1 = 1, and any exception also yields 1.
    ''' </summary>
    Private Function Get_Next_Order_Index() As Integer

        'For NcinPlacanja

        '17.1.2017.


        Try

            Dim maxOrderIndex As Integer
            maxOrderIndex = 0

            'just find a max index and get new+=1;

            Dim temp_sortIndex As Integer
            temp_sortIndex = 0

            Dim rowVrsta As UltraWinGrid.UltraGridRow
            Dim tempNazivVrste As String

            ' Walks the grid's rows, not the DataTable, so it sees the rows the grid currently
            ' holds.
            For Each rowVrsta In UltraGrid_Main.Rows

                tempNazivVrste = mod_convert_data_DB_To_APP_Get_TEXT(rowVrsta.Cells("np_name").Value)

                temp_sortIndex = mod_convert_data_DB_To_APP_Get_INTEGER(rowVrsta.Cells("np_sort").Value)

                ' The name test is nested inside the greater-than test, so an OSTALO row only
                ' matters when its sort value would otherwise become the new maximum.
                If temp_sortIndex > maxOrderIndex Then

                    'you should not count OSTALO too

                    If tempNazivVrste = "OSTALO" Then
                    Else

                        maxOrderIndex = temp_sortIndex

                    End If

                End If

            Next


            ' Assigning to the function name sets the return value.
            Get_Next_Order_Index = maxOrderIndex + 1

        Catch ex As Exception
            Get_Next_Order_Index = 1


        End Try


    End Function


    ''' <summary>
    ''' Applies the shared skin to the form and its controls, then chooses the layout. Only
    ''' lab_F_options_1 receives label styling, although both hint labels are shown or hidden
    ''' together.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'LABELS
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_headline)
            SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'UltraToolbar
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            'Page Navigation
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' PC mode hides every button, lets the grid fill the form and shows the F-key hint
            ' labels. Any other program type reverses this, so the buttons become the only visible
            ' way to trigger actions.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                'Visibility 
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

                'Visibility 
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
            mod_log_ErrorFileWrite("98227004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the activated row as selected, so that keyboard or button navigation also moves the
    ''' highlight.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate

        '2.11.2016.

        Try

            ' ActiveRow is Nothing when activation is cleared. In that case the exception is
            ' caught and logged.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("98227005" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Hides every column and makes all of them non-editable, then reveals six columns with header,
    ''' width, alignment and position 0–5. np_category_fk, np_kar_provizija and sypl_name_long stay
    ''' hidden, but the add and edit routines still read and write them.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        '1.11.2016

        Try

            'Let Hide Few Columns

            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "np_id_pk", str_GridHeader_ID, "", 30, HAlign.Left, HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "np_sort", str_GridHeader_SORT, "", 34, HAlign.Left, HAlign.Left, 1)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "np_name", str_GridHeader_NAZIV, "", 170, HAlign.Left, HAlign.Left, 2)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sypl_name_short", str_GridHeader_KAT, "", 36, HAlign.Right, HAlign.Right, 3)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "np_index", str_GridHeader_INDEX, "", 54, HAlign.Right, HAlign.Right, 4)
            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "np_active", str_GridHeader_AKT, "", 36, HAlign.Right, HAlign.Right, 5)


            ' The caption carries the row count. The add and delete routines rebuild it the same
            ' way after they change the rows.
            UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_NACINI_PLACANJA & " " & UltraGrid_Main.Rows.Count


        Catch ex As Exception
            mod_log_ErrorFileWrite("98227006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves all four navigation buttons. The helper receives the clicked button's
    ''' Name, so the designer names are part of the contract.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click

        '3.11.2016.


        Try

            Dim mUltraButton As UltraButton = CType(sender, UltraButton)

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, mUltraButton.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("98227007" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Dispatches on the button's Name string. A renamed button would match no case and silently do
    ''' nothing.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Brisi.Click, UltraButton_Izmjena.Click, UltraButton_Upis.Click

        '1.11.2016.


        Try

            Dim mUltraButton As UltraButton = CType(sender, UltraButton)

            Select Case mUltraButton.Name

                Case "UltraButton_Upis"
                    StartOption_NACINI_PLACANJA_UPIS()

                Case "UltraButton_Izmjena"
                    StartOption_NACINI_PLACANJA_IZMJENA()

                Case "UltraButton_Brisi"
                    StartOption_NACINI_PLACANJA_BRISANJE()

                Case "UltraButton_Cancel"
                    Me.DialogResult = DialogResult.Cancel

            End Select


        Catch ex As Exception
            mod_log_ErrorFileWrite("98227008" & vbNewLine & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Opens the item dialog in new mode, with the next free sort index and the current row count.
    ''' On OK it appends a row to the bound view and fills it with the values the dialog returns. No
    ''' database call is made here; the row mirrors the dialog's result.
    ''' </summary>
    Public Sub StartOption_NACINI_PLACANJA_UPIS()

        '7.3.2017.

        Try

            Dim new_frm As New frm_Osnovno_NACINI_PLACANJA_Item

            'just set next sort index:
            new_frm.Max_Sort_Index = Get_Next_Order_Index()

            new_frm.DisplayData(Nothing, Enum_DialogMode.VIEW_NEW)

            new_frm.CurPlacanjaCount = Var_CurrentDataView.Count

            new_frm.ShowDialog()

            ' Lets the list repaint after the modal dialog closes, before the row work below.
            Me.Refresh() : Application.DoEvents()

            If new_frm.DialogResult = DialogResult.OK Then

                Dim temp_current_nacin_placanja As cls_osn_VRSTA_PLACANJA_Item
                temp_current_nacin_placanja = new_frm.var_CurrentNacinPlacanja


                ' AddNew goes through the sorted view, so after EndEdit the row takes its np_sort
                ' position. Without EndEdit the row would stay pending and would not be committed
                ' to the table.
                Dim mDataRowView As DataRowView = Var_CurrentDataView.AddNew()

                mDataRowView.Item("np_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(temp_current_nacin_placanja.ID)
                mDataRowView.Item("np_name") = mod_convert_data_APP_To_DB_Get_TEXT(temp_current_nacin_placanja.Naziv)
                mDataRowView.Item("np_category_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(temp_current_nacin_placanja.Kategorija_ID)
                mDataRowView.Item("np_kar_provizija") = mod_convert_data_APP_To_DB_Get_INTEGER(temp_current_nacin_placanja.Provizija)

                '22.1.2016. - tabela SYS_NACINI_PLACANJA
                mDataRowView.Item("sypl_name_long") = mod_convert_data_APP_To_DB_Get_TEXT(temp_current_nacin_placanja.SysKat_Naziv_Long)
                mDataRowView.Item("sypl_name_short") = mod_convert_data_APP_To_DB_Get_TEXT(temp_current_nacin_placanja.SysKat_Naziv_Short)

                mDataRowView.Item("np_sort") = mod_convert_data_APP_To_DB_Get_INTEGER(temp_current_nacin_placanja.SortIndex)
                mDataRowView.Item("np_index") = mod_convert_data_APP_To_DB_Get_INTEGER(temp_current_nacin_placanja.Index)
                ' Is_Active is stored as is, without passing through a conversion helper like the
                ' other columns.
                mDataRowView.Item("np_active") = temp_current_nacin_placanja.Is_Active

                mDataRowView.EndEdit()

                ' Reselects by ID rather than by position, because sorting may have placed the new
                ' row anywhere.
                mod_ultra_grid_SelectRow(UltraGrid_Main, "np_id_pk", temp_current_nacin_placanja.ID)

                UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_NACINI_PLACANJA & " " & UltraGrid_Main.Rows.Count

            End If

        Catch ex As Exception
            ' Errors are translated into a database message shown to the user and also logged with
            ' this routine's code.
            Dim str_dbError As String
            str_dbError = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim new_message As New frm_Pub_MESSAGEBOX(str_dbError, ZalnoNor.Enum_MessageBox.MSG_ERROR)
            new_message.ShowDialog()
            mod_log_ErrorFileWrite("98227009" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Copies the active row into an item object and opens the dialog in edit mode. On OK it writes
    ''' the returned values back into the same grid row. Nothing happens when no row is active.
    ''' </summary>
    Public Sub StartOption_NACINI_PLACANJA_IZMJENA()


        Try

            ' Need to Know for sure if user want to edit: OSTALO: if data is OSTALO #=> OSTALO

            Dim new_frm As New frm_Osnovno_NACINI_PLACANJA_Item
            Dim temp_current_nacin_placanja As New cls_osn_VRSTA_PLACANJA_Item


            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                Dim mActiveRow As UltraGridRow = UltraGrid_Main.ActiveRow
                With temp_current_nacin_placanja
                    .ID = mod_convert_data_DB_To_APP_Get_INTEGER(mActiveRow.Cells("np_id_pk").Value)

                    .Naziv = mod_convert_data_DB_To_APP_Get_TEXT(mActiveRow.Cells("np_name").Value)
                    .Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(mActiveRow.Cells("np_category_fk").Value)
                    .Provizija = mod_convert_data_DB_To_APP_Get_INTEGER(mActiveRow.Cells("np_kar_provizija").Value)

                    .SysKat_Naziv_Long = mod_convert_data_DB_To_APP_Get_TEXT(mActiveRow.Cells("sypl_name_long").Value)
                    .SysKat_Naziv_Short = mod_convert_data_DB_To_APP_Get_TEXT(mActiveRow.Cells("sypl_name_short").Value)

                    .SortIndex = mod_convert_data_DB_To_APP_Get_INTEGER(mActiveRow.Cells("np_sort").Value)
                    .Index = mod_convert_data_DB_To_APP_Get_INTEGER(mActiveRow.Cells("np_index").Value)

                    .Is_Active = mod_convert_data_DB_To_APP_Get_BOOLEAN(mActiveRow.Cells("np_active").Value)

                End With


                ' The protected row is refused with a message before the dialog is ever shown.
                If temp_current_nacin_placanja.Naziv = Config_VrstaPlacanja_OSTALO Then

                    Dim new_message As New frm_Pub_MESSAGEBOX(str_frmNacinPlacanja_OstaloNoChange, ZalnoNor.Enum_MessageBox.MSG_ERROR)
                    new_message.ShowDialog()

                    Exit Sub

                Else

                    ' The next index is computed over all rows, including the one being edited.
                    ' With sorts 1–3 and row 2 under edit, the dialog still receives 4.
                    new_frm.Max_Sort_Index = Get_Next_Order_Index()


                    new_frm.DisplayData(temp_current_nacin_placanja, Enum_DialogMode.VIEW_EDIT)
                    new_frm.ShowDialog()

                    Me.Refresh() : Application.DoEvents()

                    If new_frm.DialogResult = DialogResult.OK Then

                        Dim temp_current_nacin_placanja_NEW As cls_osn_VRSTA_PLACANJA_Item
                        temp_current_nacin_placanja_NEW = new_frm.var_CurrentNacinPlacanja

                        'Ok edit:

                        '2.11.2016.
                        ' I dont need Rebind_GridData - but just update Row values

                        mActiveRow.Cells("np_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(temp_current_nacin_placanja_NEW.ID)

                        mActiveRow.Cells("np_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(temp_current_nacin_placanja_NEW.Naziv)
                        mActiveRow.Cells("np_category_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(temp_current_nacin_placanja_NEW.Kategorija_ID)
                        mActiveRow.Cells("np_kar_provizija").Value = mod_convert_data_APP_To_DB_Get_INTEGER(temp_current_nacin_placanja_NEW.Provizija)

                        mActiveRow.Cells("sypl_name_long").Value = mod_convert_data_APP_To_DB_Get_TEXT(temp_current_nacin_placanja_NEW.SysKat_Naziv_Long)
                        mActiveRow.Cells("sypl_name_short").Value = mod_convert_data_APP_To_DB_Get_TEXT(temp_current_nacin_placanja_NEW.SysKat_Naziv_Short)

                        mActiveRow.Cells("np_sort").Value = mod_convert_data_APP_To_DB_Get_INTEGER(temp_current_nacin_placanja_NEW.SortIndex)
                        mActiveRow.Cells("np_index").Value = mod_convert_data_APP_To_DB_Get_INTEGER(temp_current_nacin_placanja_NEW.Index)
                        mActiveRow.Cells("np_active").Value = temp_current_nacin_placanja_NEW.Is_Active


                        ' UpdateData commits the cell edits to the bound DataTable. Because the
                        ' view is sorted by np_sort, a changed sort can move the row; that is why
                        ' it is reselected by ID and scrolled into view.
                        UltraGrid_Main.UpdateData()
                        mod_ultra_grid_SelectRow(UltraGrid_Main, "np_id_pk", temp_current_nacin_placanja_NEW.ID)

                        UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(mActiveRow)


                    End If

                End If

            End If

        Catch ex As Exception
            Dim str_dbError As String
            str_dbError = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim new_message As New frm_Pub_MESSAGEBOX(str_dbError, ZalnoNor.Enum_MessageBox.MSG_ERROR)
            new_message.ShowDialog()
            mod_log_ErrorFileWrite("98227010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the active row after the OSTALO guard and a yes/no prompt. The database delete runs
    ''' first, and the grid row is removed only if that call does not throw; on failure the row
    ''' stays and the error is shown.
    ''' </summary>
    Public Sub StartOption_NACINI_PLACANJA_BRISANJE()

        '2.11.2016. -transaction delete


        Try

            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                Dim cRow As UltraGridRow = UltraGrid_Main.ActiveRow
                ' The position is captured before deletion, so the selection can return to the
                ' same slot, which now holds the following row.
                Dim cur_SelRow_Index As Integer = cRow.Index

                Dim cur_ID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(cRow.Cells("np_id_pk").Value)

                Dim placanje_kratki_naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("sypl_name_short").Value)
                Dim placanje_naziv As String = mod_convert_data_DB_To_APP_Get_TEXT(cRow.Cells("np_name").Value)

                If placanje_naziv = Config_VrstaPlacanja_OSTALO Then

                    Dim new_message As New frm_Pub_MESSAGEBOX(str_frmNacinPlacanja_OstaloNoChange, ZalnoNor.Enum_MessageBox.MSG_ERROR)
                    new_message.ShowDialog()

                    Exit Sub

                End If

                Dim new_message_ As New frm_Pub_MESSAGEBOX(str_frmNacinPlacanja_AskDelete, ZalnoNor.Enum_MessageBox.MSG_QUESTION)
                new_message_.ShowDialog()

                Me.Refresh() : Application.DoEvents()

                If new_message_.DialogResult = DialogResult.OK Then

                    var_DatabaseObject.DBase_Delete_NACINI_PLACANJA(cur_ID)


                    ' False suppresses the grid's own delete confirmation, since the user has
                    ' already confirmed above.
                    cRow.Delete(False)

                    mod_ultra_grid_SelectRow(UltraGrid_Main, cur_SelRow_Index)

                    UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_NACINI_PLACANJA & " " & UltraGrid_Main.Rows.Count

                End If

            End If

        Catch ex As Exception
            Dim str_dbError As String
            str_dbError = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim new_message As New frm_Pub_MESSAGEBOX(str_dbError, ZalnoNor.Enum_MessageBox.MSG_ERROR)
            new_message.ShowDialog()
            mod_log_ErrorFileWrite("98227011" & vbNewLine & ex.ToString)
        End Try

    End Sub


End Class
