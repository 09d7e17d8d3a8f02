''' <summary>
''' A list form that shows the rows of a DataTable handed in through SetData and lets the user add,
''' change or delete them. Each action can be started either by the F5/F6/F8 keys or by on-screen
''' buttons, and Display_GUI chooses which of these is shown from the program type. Adding and
''' changing both open frm_Osnovno_NAPOMENE_Item as a modal dialog and, when it returns OK, copy its
''' result into the shared DataView. Deleting asks for confirmation, deletes in the database first
''' and only then removes the grid row. SetData must run before any add, since the add path writes
''' through Var_CurrentDataView.
''' </summary>
Public Class frm_Osnovno_NAPOMENE_List

#Region " GLOBALS "


    'for searching
    Private Var_CurrentDataView As DataView
    ''' <summary>
    ''' Holds the table's DefaultView, which is bound to the grid, so rows added or removed through
    ''' it update both the grid and the caption count.
    ''' </summary>
    Private Var_CurrentDataTable As DataTable

#End Region

#Region "FORM METHODS"


    ''' <summary>
    ''' InitializeComponent has to come first, because Display_GUI and SetAllStaticStrings touch
    ''' controls that it creates. If any step throws, the error is only logged and the form is still
    ''' built, possibly half-styled.
    ''' </summary>
    Sub New()
        Try

            InitializeComponent()
            Display_GUI()

            'set all text
            SetAllStaticStrings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("5105600" & vbCrLf & ex.ToString)
        End Try
    End Sub

    Private Sub frm_touch_screen_grupe_artikala_KeyDown(ByVal sender As Object, _
                                     ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try

            ' Escape closes a modal caller with OK, while the Cancel button closes with Cancel, so
            ' callers see different results for the two ways out. F10 and F11 open shared
            ' calculator and calendar forms modally.
            Select Case e.KeyCode
                Case Keys.F5
                    StartOption_UNOS_NAPOMENE()
                Case Keys.F6
                    StartOption_IZMJENA_NAPOMENE()
                Case Keys.F8
                    StartOption_BRISANJE_NAPOMENE()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.OK
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("5105602" & vbCrLf & ex.ToString)
        End Try
    End Sub

#End Region


#Region " PRIVATE DATA METHODS "


    ''' <summary>
    ''' Copies the caption, button and F-key label texts from global string values onto the
    ''' controls.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try

            Me.Text = frm_admin_OsnNap_MainLabel
            lbl_main.Text = frm_admin_OsnNap_MainLabel

            UltraButton_UPIS_NAPOMENE.Text = str_Btn_UNOS_NAPOMENE
            UltraButton_IZMJENA_NAPOMENE.Text = str_Btn_IZMJENA_NAPOMENE
            UltraButton_BRISI_NAPOMENU.Text = str_Btn_BRISANJE_NAPOMENE

            lab_F_options_1.Text = frm_admin_OsnNap_Foption_1
            lab_F_options_2.Text = frm_admin_OsnNap_Foption_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("5105603" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The sort is set on the table's DefaultView itself, so any other code using that same
    ''' DefaultView is sorted by nr_napomena too. The caption shows the row count, for example 12
    ''' rows gives the caption text plus " 12". If in_dtable is Nothing, reading DefaultView throws;
    ''' the error is logged and the grid stays unbound, so a later add fails on the null view.
    ''' </summary>
    Public Sub SetData(ByVal in_dtable As DataTable)

        Try
            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            Var_CurrentDataView.Sort = "nr_napomena"
            UltraGrid_Main.DataSource = Var_CurrentDataView
            UltraGrid_Main.Text = frm_admin_OsnNap_gridCaption & " " & CStr(Var_CurrentDataView.Count)

        Catch ex As Exception
            mod_log_ErrorFileWrite("5105604" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

#Region "FORM DESIGN "


    ''' <summary>
    ''' Applies the skin colours and the control styles, then picks the layout for the program type.
    ''' </summary>
    Private Sub Display_GUI()

        Try

            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UPIS_NAPOMENE)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZMJENA_NAPOMENE)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI_NAPOMENU)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' On PC, every touch button is hidden, the grid fills the form and the F-key hint
            ' labels are shown. Any other type shows the buttons and hides the labels.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_UPIS_NAPOMENE.Visible = False
                UltraButton_IZMJENA_NAPOMENE.Visible = False
                UltraButton_BRISI_NAPOMENU.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                UltraButton_Cancel.Visible = False
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else

                UltraButton_UPIS_NAPOMENE.Visible = True
                UltraButton_IZMJENA_NAPOMENE.Visible = True
                UltraButton_BRISI_NAPOMENU.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                UltraButton_Cancel.Visible = True
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("5105605" & vbCrLf & ex.ToString)
        End Try

    End Sub


#End Region

#Region "ULTRA GRID "


    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try
            ' Marks the active row as selected, so the highlight follows a row that was activated
            ' by the keyboard, the navigation buttons or code.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            mod_log_ErrorFileWrite("5105615" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            ' Every column starts hidden and read-only, and only nr_napomena and BrArt are then
            ' shown. nr_id_pk stays hidden but can still be read through Cells by the edit and
            ' delete paths.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, _
                                                 "nr_napomena", _
                                                 str_GridHeader_NAPOMENA, _
                                                 "", _
                                                 210, _
                                                 Infragistics.Win.HAlign.Left, _
                                                 Infragistics.Win.HAlign.Left, _
                                                 0)

            mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, _
                                                 "BrArt", _
                                                 str_GridHeader_BR_ART, _
                                                 "", _
                                                 60, _
                                                 Infragistics.Win.HAlign.Right, _
                                                 Infragistics.Win.HAlign.Right, _
                                                 1)


        Catch ex As Exception
            mod_log_ErrorFileWrite("5105616" & vbCrLf & ex.ToString)
        End Try

    End Sub

#End Region

#Region " Buttons Click DATA "


    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, _
                                                                                                     UltraButton_down.Click, _
                                                                                                     UltraButton_page_up.Click, _
                                                                                                     UltraButton_page_down.Click

        Try

            ' The button's Name is passed to the navigation helper, so renaming one of these
            ' buttons changes which move it makes.
            Dim var_btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, var_btn.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite("5105607" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
                                                                                        UltraButton_UPIS_NAPOMENE.Click, _
                                                                                        UltraButton_IZMJENA_NAPOMENE.Click, _
                                                                                        UltraButton_BRISI_NAPOMENU.Click, _
                                                                                        UltraButton_Cancel.Click


        Try

            Dim var_btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch is done by control name as a string, so a renamed button silently matches
            ' no case and does nothing.
            Select Case var_btn.Name
                Case "UltraButton_UPIS_NAPOMENE"
                    StartOption_UNOS_NAPOMENE()
                Case "UltraButton_IZMJENA_NAPOMENE"
                    StartOption_IZMJENA_NAPOMENE()
                Case "UltraButton_BRISI_NAPOMENU"
                    StartOption_BRISANJE_NAPOMENE()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("5105608" & vbCrLf & ex.ToString)
        End Try

    End Sub

    Public Sub StartOption_UNOS_NAPOMENE()

        Try

            Dim objNew As New frm_Osnovno_NAPOMENE_Item
            ' Opens the item dialog in new mode with -1 and empty text. The Refresh and DoEvents
            ' afterwards repaint this form before it continues.
            objNew.SetData(-1, "", Enum_DialogMode.VIEW_NEW)
            objNew.ShowDialog()
            Me.Refresh() : Application.DoEvents()

            ' Only an OK result changes the view; any other result leaves the grid as it was. The
            ' new row takes its id and text from the dialog and a BrArt of 0. EndEdit commits the
            ' pending AddNew row into the table so that the select by id can find it.
            If objNew.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim obj As DataRowView = Var_CurrentDataView.AddNew()
                obj.Item("nr_id_pk") = objNew.Var_Nap_ID
                ' The grid copy keeps the note text exactly as it was saved.
                obj.Item("nr_napomena") = objNew.Var_Nap_Name
                obj.Item("BrArt") = 0
                obj.EndEdit()
                mod_ultra_grid_SelectRow(UltraGrid_Main, "nr_id_pk", CStr(objNew.Var_Nap_ID))
                UltraGrid_Main.Text = frm_admin_OsnNap_gridCaption & " " & CStr(Var_CurrentDataView.Count)
            End If

        Catch ex As Exception

            ' Errors are logged with this method's own code, shown to the user through the
            ' database error-message helper, then logged a second time without the code.
            mod_log_ErrorFileWrite("5105619" & vbCrLf & ex.ToString)

            Dim str_display As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim ObjMSG As New frm_Pub_MESSAGEBOX(str_display, Enum_MessageBox.MSG_ERROR)
            ObjMSG.ShowDialog()
            mod_log_ErrorFileWrite(ex.ToString)


        End Try

    End Sub

    Public Sub StartOption_IZMJENA_NAPOMENE()

        Try

            Dim objEdit As New frm_Osnovno_NAPOMENE_Item

            ' Without an active row, nothing happens.
            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim objRow As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow
                Dim nr_id_pk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(objRow.Cells("nr_id_pk").Value)
                Dim nr_napomena As String = mod_convert_data_DB_To_APP_Get_TEXT(objRow.Cells("nr_napomena").Value)

                ' The id and text are set both as properties and through SetData before the dialog
                ' opens.
                objEdit.Var_Nap_ID = nr_id_pk
                objEdit.Var_Nap_Name = nr_napomena

                objEdit.SetData(nr_id_pk, nr_napomena, Enum_DialogMode.VIEW_EDIT)

                objEdit.ShowDialog()
                Me.Refresh() : Application.DoEvents()

                If objEdit.DialogResult = Windows.Forms.DialogResult.OK Then

                    ' UpdateData pushes the edited cell into the bound DataView. Because the view
                    ' is sorted by nr_napomena, new text can move the row, so it is reselected by
                    ' id and scrolled back into view.
                    objRow.Cells("nr_napomena").Value = objEdit.Var_Nap_Name

                    UltraGrid_Main.UpdateData()

                    mod_ultra_grid_SelectRow(UltraGrid_Main, "nr_id_pk", CStr(nr_id_pk))
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(objRow)
                End If

            End If

        Catch ex As Exception

            mod_log_ErrorFileWrite("5105620" & vbCrLf & ex.ToString)

            Dim str_display As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim ObjMSG As New frm_Pub_MESSAGEBOX(str_display, Enum_MessageBox.MSG_ERROR)
            ObjMSG.ShowDialog()
            mod_log_ErrorFileWrite(ex.ToString)

        End Try

    End Sub

    Public Sub StartOption_BRISANJE_NAPOMENE()

        Try

            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim nr_id_pk As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("nr_id_pk").Value)
                Dim nr_napomena As String = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("nr_napomena").Value)
                Dim var_tmp_i As Integer = -1

                ' The delete-info query decides the confirmation style. If it returns any rows,
                ' frm_Osn_DELETE_Ask shows them together with the text; an empty first table gets
                ' a plain question box instead. Any result other than OK from either dialog leaves
                ' through Exit Sub before anything is deleted.
                Dim ds As DataSet = var_DatabaseObject.DBase_DeleteInfo_NARUDZBE_NAPOMENE(nr_id_pk)
                If ds.Tables(0).Rows.Count <> 0 Then
                    Dim FDA As New frm_Osn_DELETE_Ask
                    FDA.DisplayData(nr_napomena, _
                                    Enum_Form_Data_DeleteAsk.NARUDZBE_NAPOMENE, _
                                    ds)
                    FDA.ShowDialog()
                    If FDA.DialogResult <> Windows.Forms.DialogResult.OK Then : Exit Sub : End If
                Else
                    Dim ObjMSG As New frm_Pub_MESSAGEBOX(frm_admin_OsnNap_AskDelete, Enum_MessageBox.MSG_QUESTION)
                    ObjMSG.ShowDialog()
                    If ObjMSG.DialogResult <> Windows.Forms.DialogResult.OK Then : Exit Sub : End If
                End If

                Me.Refresh() : Application.DoEvents()

                ' The database delete runs before the grid row is removed, so if it throws, the
                ' row stays in the grid and the error is shown.
                var_DatabaseObject.DBase_Delete_NARUDZBE_NAPOMENA(nr_id_pk)

                ' The row's position is saved before removal so the selection can stay at the same
                ' place. For example, deleting index 3 of 5 rows selects the new index 3, which
                ' was the former index 4. Delete(False) removes the row without the grid's own
                ' confirmation prompt.
                var_tmp_i = UltraGrid_Main.ActiveRow.Index
                UltraGrid_Main.ActiveRow.Delete(False)
                mod_ultra_grid_SelectRow(UltraGrid_Main, var_tmp_i)
                UltraGrid_Main.Text = frm_admin_OsnNap_gridCaption & " " & CStr(Var_CurrentDataView.Count)

            End If


        Catch ex As Exception

            mod_log_ErrorFileWrite("5105621" & vbCrLf & ex.ToString)

            Dim str_display As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim ObjMSG As New frm_Pub_MESSAGEBOX(str_display, Enum_MessageBox.MSG_ERROR)
            ObjMSG.ShowDialog()
            mod_log_ErrorFileWrite(ex.ToString)

        End Try

    End Sub

#End Region


End Class
