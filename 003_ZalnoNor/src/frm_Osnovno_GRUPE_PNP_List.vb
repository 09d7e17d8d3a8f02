''' <summary>
''' A dialog lists records from a caller-supplied DataTable in an UltraGrid and lets the user add,
''' edit or delete them. Only the name and percentage columns are visible. The constructor styles
''' the controls and sets their texts, and the caller then binds the data through SetData. The
''' F-keys and the on-screen buttons both lead to the same three StartOption methods. Add and edit
''' open frm_Osnovno_GRUPE_PNP_Item and copy its result into the grid rows, while delete checks
''' references and calls the database object first. Every handler catches its own exceptions and
''' logs them with a fixed numeric code, so none reach the caller.
''' </summary>
Public Class frm_Osnovno_GRUPE_PNP_List

#Region "var for Functionality"

    ''' <summary>
    ''' SetData assigns this view as the DefaultView of the bound table, and the add operation
    ''' appends rows through it. It stays Nothing until SetData has run, so an add made before that
    ''' ends in the error handler.
    ''' </summary>
    Public Var_CurrentDataView As DataView
    ''' <summary>
    ''' This is the caller's table object and also the grid's DataSource, so rows added, edited or
    ''' deleted here change the same table the caller holds.
    ''' </summary>
    Public Var_CurrentDataTable As DataTable

#End Region 'var for Functionality

#Region "Constructors"

    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Call Display_GUI()         '1.
            Call SetAllStaticStrings() '2.

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223000" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region 'Constructors


#Region "Form_Control"
    '---------------------------------------------------------------------------------------------------------------------------------------------
    '-
    '- keystrokes control for this form
    '-
    '---------------------------------------------------------------------------------------------------------------------------------------------

    Private Sub frm_Osnovno_GRUPE_PNP_List_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            ' F5, F6 and F8 call the same methods as the Upis, Izmjena and Brisi buttons, so a
            ' change to an operation affects both the keyboard and the buttons. F7 and F9 have
            ' empty branches and do nothing.
            Select Case e.KeyCode
                Case Keys.F5
                    Call StartOption_PNP_GRUPE_UPIS()        '1. funkcija 

                Case Keys.F6
                    Call StartOption_PNP_GRUPE_IZMJENA()           '2. funkcija 

                Case Keys.F8
                    Call StartOption_PNP_GRUPE_BRISANJE()           '3. funkcija 

                Case Keys.F10
                    ' The calculator and calendar are shared form instances held in mod_STARTUP
                    ' and shown modally, so the list waits until they close.
                    mod_STARTUP.memFrm_Calculator.ShowDialog()    '4. funkcija 

                Case Keys.F11
                    mod_STARTUP.memFrm_Calendar.ShowDialog()      '5. funkcija 

                Case Keys.Escape
                    ' Escape closes the modal form with OK, while the Cancel button closes it with
                    ' Cancel, so callers can tell the two exits apart.
                    Me.DialogResult = Windows.Forms.DialogResult.OK     '7. funkcija 

                Case Keys.F7 'nema nista u ovoj formi

                Case Keys.F9 'nema nista u ovoj formi

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223001" & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region 'Form_Control

#Region "Form_GUI"
    '---------------------------------------------------------------------------------------------------------------------------------------------
    '-
    '- LANGUAGE FUNCTIONS FOR THIS FORM
    '-
    '---------------------------------------------------------------------------------------------------------------------------------------------

    Public Sub SetAllStaticStrings()

        '=========================================================================================================================
        'FORM Labels
        Try
            Me.Text = frm_admin_listSmall_Caption_1_PNP_GRUPE '"GRUPE PNP"
            Me.lbl_headline.Text = frm_admin_listSmall_Caption_1_PNP_GRUPE '"Grupe PNP"

            Me.lab_F_options_1.Text = frm_admin_listSmall_Foption_1
            Me.lab_F_options_2.Text = frm_admin_listSmall_Foption_2

            'BUTTONS UNDER THE GRID of data
            '----------------------------------------------
            Me.UltraButton_Upis.Text = str_Btn_UNOS
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA
            Me.UltraButton_Brisi.Text = str_Btn_BRISI
                
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223002" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The table is kept for later row operations and then bound to the grid. Binding raises
    ''' InitializeLayout, which hides the columns and sets the caption with the row count. A Nothing
    ''' table makes the DefaultView access throw, so the error is logged and the grid stays unbound.
    ''' </summary>
    Public Sub SetData(ByVal in_dtable As DataTable)

        '1. serialized object to form
        '2. form to windows controllers

        Try

            '1.
            '------------------------------------------------------------------------------------------------
            Var_CurrentDataTable = in_dtable
            ' Binding a DataTable goes through its DefaultView, so rows added through this view
            ' appear in the grid without rebinding.
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView

            '2. DataTable to WindowsGrid
            '------------------------------------------------------------------------------------------------
            Me.UltraGrid_Main.DataSource = Var_CurrentDataTable


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223003" & vbNewLine & ex.ToString)
        End Try

    End Sub


    Private Sub Display_GUI()

        '=========================================================================================================================
        'MAIN FORM
        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_headline)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)
            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Upis)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            ' In PC mode the grid fills the form, every button is hidden and the F-key hint labels
            ' are shown. In any other mode the buttons are shown and the hints are hidden. The
            ' KeyDown handler stays active in both modes.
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
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' Selecting the row when it becomes active keeps the highlight on ActiveRow, which is
            ' the row edit and delete act on. If ActiveRow is Nothing, the exception is logged.
            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223005" & vbNewLine & ex.ToString)
        End Try

    End Sub


    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' All columns are first made hidden and read-only, and then just the name column
            ' (width 280, left aligned) and the percentage column (format N2, width 110, right
            ' aligned) are configured, so any other table column stays hidden. With N2, a stored
            ' 15 shows with two decimals.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)


            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gpnp_name", str_GridHeader_PNP_GRUPA, "", (280).ToString, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gpnp_postotak", str_GridHeader_POSTOTAK, "N2", (110).ToString, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

            '===============================================================================================================
            'title of grid
            '-------------
            Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_PNP_GRUPE & " " & Me.UltraGrid_Main.Rows.Count.ToString

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_down.Click
        Try

            Dim my_button As Infragistics.Win.Misc.UltraButton
            my_button = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The helper receives the button's Name and chooses the movement from it, so renaming
            ' one of these buttons in the designer changes what the helper gets.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, my_button.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Upis.Click, UltraButton_Izmjena.Click, UltraButton_Cancel.Click, UltraButton_Brisi.Click
        Try

            Dim my_btn As Infragistics.Win.Misc.UltraButton
            my_btn = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The dispatch compares the button Name strings. A renamed button matches no Case and
            ' its click silently does nothing.
            Select Case my_btn.Name
                Case Is = "UltraButton_Upis"
                    StartOption_PNP_GRUPE_UPIS()

                Case Is = "UltraButton_Izmjena"
                    StartOption_PNP_GRUPE_IZMJENA()

                Case Is = "UltraButton_Brisi"
                    StartOption_PNP_GRUPE_BRISANJE()

                Case Is = "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223008" & vbNewLine & ex.ToString)
        End Try

    End Sub


#End Region 'Form_GUI

#Region "Form_Operations"
    '---------------------------------------------------------------------------------------------------------------------------------------------
    '-
    '- 1. StartOption_PNP_UPIS
    '- 2. StartOption_PNP_IZMJENA
    '- 3. StartOption_PNP_BRISANJE
    '-
    '- ranije je http://support.microsoft.com/kb/826452/hr trebala biti procedura, no nije napravljena
    '---------------------------------------------------------------------------------------------------------------------------------------------

    Public Sub StartOption_PNP_GRUPE_UPIS()

        Try
            Dim my_form As frm_Osnovno_GRUPE_PNP_Item

            my_form = New frm_Osnovno_GRUPE_PNP_Item
            ' Passing Nothing with VIEW_NEW opens the item dialog with no preset object, for
            ' entering a new record.
            my_form.SetData(Nothing, Enum_DialogMode.VIEW_NEW)
            my_form.ShowDialog()

            ' The list is repainted after the modal dialog closes and before any row is touched.
            Me.Refresh()
            Application.DoEvents()

            If my_form.DialogResult = Windows.Forms.DialogResult.OK Then

                Dim my_row As DataRowView

                Dim my_obj_PNP As cls_osn_GRUPA_PNP_Item
                ' The returned object is read only on OK. Its ID fills the key column and is used
                ' to select the new row.
                my_obj_PNP = my_form.var_CurrentObj
                ' AddNew starts a pending row in the view. The row becomes part of the table only
                ' at EndEdit, and without that call it stays pending.
                my_row = Var_CurrentDataView.AddNew

                my_row.Item("gpnp_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(my_obj_PNP.ID)
                my_row.Item("gpnp_name") = mod_convert_data_APP_To_DB_Get_TEXT(my_obj_PNP.Naziv)
                ' The percentage is converted as an integer, even though the grid displays it with
                ' two decimals.
                my_row.Item("gpnp_postotak") = mod_convert_data_APP_To_DB_Get_INTEGER(my_obj_PNP.Postotak)

                my_row.EndEdit()

                ' Selecting by key moves the highlight to the new row wherever the grid has placed
                ' it.
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "gpnp_id_pk", my_obj_PNP.ID)
                '===============================================================================================================
                'title of grid
                '-------------
                Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_PNP_GRUPE & " " & Me.UltraGrid_Main.Rows.Count.ToString

            End If

        Catch ex As Exception
            ' On any failure the text from mod_public_Get_DBase_ErrorMessage is shown to the user,
            ' and the full exception text is then logged.
            Dim str_err As String
            str_err = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim my_frm_msg_box_1 As New frm_Pub_MESSAGEBOX(str_err, Enum_MessageBox.MSG_ERROR)
            my_frm_msg_box_1.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223009" & vbNewLine & ex.ToString)
        End Try


    End Sub

    Public Sub StartOption_PNP_GRUPE_IZMJENA()

        Try
            Dim my_form As frm_Osnovno_GRUPE_PNP_Item
            Dim my_obj As cls_osn_GRUPA_PNP_Item

            Dim my_row As Infragistics.Win.UltraWinGrid.UltraGridRow

            my_form = New frm_Osnovno_GRUPE_PNP_Item
            my_obj = New cls_osn_GRUPA_PNP_Item

            ' With no active row, the method does nothing and shows no message.
            If UltraGrid_Main.ActiveRow IsNot Nothing Then

                my_row = Me.UltraGrid_Main.ActiveRow
                ' The dialog starts from the values currently shown in the row, converted from
                ' their DB form to the application form.
                my_obj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(my_row.Cells("gpnp_id_pk").Value)
                my_obj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(my_row.Cells("gpnp_name").Value)
                my_obj.Postotak = mod_convert_data_DB_To_APP_Get_INTEGER(my_row.Cells("gpnp_postotak").Value)

                my_form.SetData(my_obj, Enum_DialogMode.VIEW_EDIT)
                my_form.ShowDialog()

                Me.Refresh()
                Application.DoEvents()

                If my_form.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim my_obj_PNP As cls_osn_GRUPA_PNP_Item
                    my_obj_PNP = my_form.var_CurrentObj

                    ' On OK the dialog's values overwrite the row's cells, the key included.
                    ' UpdateData then commits the cell edits to the underlying DataRow.
                    my_row.Cells("gpnp_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(my_obj_PNP.ID)
                    my_row.Cells("gpnp_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(my_obj_PNP.Naziv)
                    my_row.Cells("gpnp_postotak").Value = mod_convert_data_APP_To_DB_Get_INTEGER(my_obj_PNP.Postotak)

                    UltraGrid_Main.UpdateData()

                    mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "gpnp_id_pk", my_obj_PNP.ID)
                    ' The edited row is scrolled into view within the grid's first row scroll
                    ' region.
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(my_row)

                End If

            End If

        Catch ex As Exception
            Dim str_err As String
            str_err = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim my_frm_msg_box_1 As New frm_Pub_MESSAGEBOX(str_err, Enum_MessageBox.MSG_ERROR)
            my_frm_msg_box_1.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223010" & vbNewLine & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_PNP_GRUPE_BRISANJE()

        Try
            Dim my_row As Infragistics.Win.UltraWinGrid.UltraGridRow

            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                my_row = Me.UltraGrid_Main.ActiveRow

                Dim my_index As Integer
                Dim my_id_PNP As Integer
                Dim my_naziv As String
                ' The position is saved before deletion so the selection can move to whichever row
                ' takes that place. Deleting index 3 of 5 selects the row that was at index 4.
                my_index = my_row.Index
                my_id_PNP = mod_convert_data_DB_To_APP_Get_INTEGER(my_row.Cells("gpnp_id_pk").Value)
                my_naziv = mod_convert_data_DB_To_APP_Get_TEXT(my_row.Cells("gpnp_name").Value)

                ' The dataset from DBase_DeleteInfo_GRUPE_PNP must hold at least two tables,
                ' otherwise the indexing below throws into the error handler. If either table has
                ' rows, deletion is refused and those rows are passed to frm_Osn_DELETE_Error.
                Dim my_dataset As DataSet = var_DatabaseObject.DBase_DeleteInfo_GRUPE_PNP(my_id_PNP)

                If my_dataset.Tables(0).Rows.Count <> 0 Or my_dataset.Tables(1).Rows.Count <> 0 Then

                    Dim my_frm_delete_error As New frm_Osn_DELETE_Error
                    my_frm_delete_error.DisplayData(my_naziv, Enum_Form_Data_DeleteError.GRUPE_PNP, my_dataset)
                    my_frm_delete_error.ShowDialog()
                    Exit Sub

                Else
                    ' Only when both tables are empty is the user asked to confirm, and any result
                    ' other than OK leaves the record untouched.
                    Dim my_frm_question As New frm_Pub_MESSAGEBOX(str_frmPNPlist_AskDelete, Enum_MessageBox.MSG_QUESTION)
                    my_frm_question.ShowDialog()
                    If my_frm_question.DialogResult <> Windows.Forms.DialogResult.OK Then
                        Exit Sub
                    End If

                End If

                Me.Refresh()
                Application.DoEvents()

                ' The database delete runs before the grid row is removed. If it throws, the
                ' handler shows the error and the row stays. Passing False to Delete skips the
                ' grid's own confirmation prompt.
                var_DatabaseObject.DBase_Delete_PNP_GRUPA(my_id_PNP)
                my_row.Delete(False)


                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, my_index)
                '===============================================================================================================
                'title of grid
                '-------------
                Me.UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_PNP_GRUPE & " " & Me.UltraGrid_Main.Rows.Count.ToString

            End If
        Catch ex As Exception
            Dim str_err As String
            str_err = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim my_frm_msg_box_1 As New frm_Pub_MESSAGEBOX(str_err, Enum_MessageBox.MSG_ERROR)
            my_frm_msg_box_1.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("98223011" & vbNewLine & ex.ToString)

        End Try

    End Sub

#End Region 'Form_Operations

End Class
