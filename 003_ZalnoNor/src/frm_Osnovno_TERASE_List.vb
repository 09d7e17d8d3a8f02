''' <summary>
''' Shows a list of records with the columns ts_id_pk, ts_name, ts_active and ts_active_str in
''' UltraGrid_Main, bound to the default DataView of a DataTable that the caller passes to
''' FillGridWithData. F5, F6 and F8, or the matching buttons, start add, edit and delete. Add and
''' edit open frm_Osnovno_TERASE_Item and write its result back into the bound view. Delete asks for
''' confirmation, then removes the record from the database and the grid. FillGridWithData must run
''' before any StartOption method, because those methods read Var_CurrentDataView. Every handler
''' catches its own exceptions and logs them with a fixed numeric code; the three StartOption
''' methods also show the error in a message box.
''' </summary>
Public Class frm_Osnovno_TERASE_List
    ''' <summary>
    ''' Default view of Var_CurrentDataTable, used as the grid's data source; its Count feeds the
    ''' grid caption and the limit check before adding.
    ''' </summary>
    Private Var_CurrentDataView As DataView
    Private Var_CurrentDataTable As DataTable
    ''' <summary>
    ''' Upper limit on rows in the view before adding is refused: with 20 rows, 20 &gt; 19 blocks a
    ''' new entry, while with 19 rows it is still allowed.
    ''' </summary>
    Private MaxNumberOfGroups As Integer = 20
    '---------------------------------------------------------------------------'
    '                    GENERAL SUBROUTINES                                    '
    '---------------------------------------------------------------------------'
    Public Sub New()
        ' InitializeComponent must run first because Display_GUI and SetAllStaticStrings both
        ' touch designer controls. An exception here is only logged, so the form can still open
        ' with only part of its styling or text applied.
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            ' Set form language
            SetAllStaticStrings()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("79107000" & vbCrLf &
                                        ex.ToString)
        End Try
    End Sub
    Private Sub frm_terase_artikala_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' F5, F6 and F8 call the same StartOption methods as the buttons, so keyboard and
            ' button paths behave the same. Escape returns OK while the Cancel button returns
            ' Cancel, so the caller sees different results for the two ways of closing.
            Select Case e.KeyCode
                Case Keys.F5
                    Call StartOption_UNOS_TERASE()

                Case Keys.F6
                    Call StartOption_IZMJENA_TERASE()

                Case Keys.F8
                    Call StartOption_BRISANJE_TERASE()

                Case Keys.F10
                    Call memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    Call memFrm_Calendar.ShowDialog()

                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.OK

            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("79107002" & vbCrLf &
                                        ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Takes every caption from shared language strings. The window title and the headline label
    ''' both use frm_admin_Terase_MainLabel.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            ' --------------------------------------------------- '
            ' set language strings                                '
            ' --------------------------------------------------- '
            Me.Text = frm_admin_Terase_MainLabel
            lbl_main.Text = frm_admin_Terase_MainLabel
            lbl_Description.Text = frm_admin_Terase_Description
            UltraButton_UPIS_TERASE.Text = str_Btn_UNOS_TERASE
            UltraButton_IZMJENA_TERASE.Text = str_Btn_IZMJENA_TERASE
            UltraButton_BRISI_TERASU.Text = str_Btn_BRISANJE_TERASE

            lab_F_options_1.Text = frm_admin_Terase_Foption_1
            lab_F_options_2.Text = frm_admin_Terase_Foption_2

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("79107003" & vbCrLf &
                                        ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Keeps a reference to the caller's table rather than a copy, so rows added, edited or deleted
    ''' through the view change that same table. Using DefaultView means any sort or filter already
    ''' set on the table's default view also applies in the grid. If in_dtable is Nothing, the
    ''' exception is logged and the previous view stays in place.
    ''' </summary>
    Public Sub FillGridWithData(ByVal in_dtable As DataTable)
        Try
            ' save datatable
            Var_CurrentDataTable = in_dtable
            ' create dataview
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            ' fil data in ultra grid
            UltraGrid_Main.DataSource = Var_CurrentDataView
            ' set number of articles
            UltraGrid_Main.Text = frm_admin_Terase_gridCaption & " " & Var_CurrentDataView.Count
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("79107004" & vbCrLf &
                                        ex.ToString)
        End Try
    End Sub
    '---------------------------------------------------------------------------'
    '                    DISPLAY SUBROUTINES                                    '
    '---------------------------------------------------------------------------'
    Private Sub Display_GUI()
        ' Styles the form and all its controls through the shared mod_GUI_MAIN helpers, then
        ' chooses between on-screen buttons and F-key hint labels depending on the licence's
        ' program type.
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call mod_GUI_MAIN.SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_Description)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UPIS_TERASE)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZMJENA_TERASE)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI_TERASU)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            ' if the program is in pc mode - no buttons
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' In PC mode the grid fills the form and only the F-key labels remain visible, so
                ' options are started only from the keyboard. The Else branch does the reverse:
                ' buttons are shown and the labels are hidden.
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_UPIS_TERASE.Visible = False
                UltraButton_IZMJENA_TERASE.Visible = False
                UltraButton_BRISI_TERASU.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_UPIS_TERASE.Visible = True
                UltraButton_IZMJENA_TERASE.Visible = True
                UltraButton_BRISI_TERASU.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("79107005" & vbCrLf &
                                        ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Marks the activated row as selected as well, so the highlighted row is the same
            ' ActiveRow that edit and delete act on.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("79107014" & vbCrLf &
                                        ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' set Grid Layout
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            ' All columns are hidden and made read-only first, then only ts_name and ts_active_str
            ' are shown. ts_id_pk and ts_active stay hidden, yet edit and delete still read them
            ' from the row cells.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ts_name", str_GridHeader_NAZIV_TERASE, "", 230, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ts_active_str", str_GridHeader_AKTIVNA, "", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("79107015" & vbCrLf &
                                        ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            ' The sender's Name is passed on, so the helper tells the four navigation buttons
            ' apart by that string.
            Dim TmpButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' call navigation function
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, TmpButton.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("79107006" & vbCrLf &
                                        ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_UPIS_TERASE.Click, UltraButton_IZMJENA_TERASE.Click, UltraButton_BRISI_TERASU.Click, UltraButton_Cancel.Click
        Try
            Dim TmpButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' Dispatch goes by the literal control names, so renaming a button in the designer
            ' makes its case silently do nothing.
            Select Case TmpButton.Name
                Case "UltraButton_UPIS_TERASE"
                    Call StartOption_UNOS_TERASE()

                Case "UltraButton_IZMJENA_TERASE"
                    Call StartOption_IZMJENA_TERASE()

                Case "UltraButton_BRISI_TERASU"
                    Call StartOption_BRISANJE_TERASE()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("79107007" & vbCrLf &
                                        ex.ToString)
        End Try
    End Sub
    '---------------------------------------------------------------------------'
    '                    PUBLIC SUBROUTINES                                    '
    '---------------------------------------------------------------------------'
    Public Sub StartOption_UNOS_TERASE()
        Try
            ' first control the number of groups in the datatable
            If Var_CurrentDataView.Count > (MaxNumberOfGroups - 1) Then
                ' Shows an error and stops before any item dialog is created once the limit is
                ' reached.
                Dim TmpMsg As New frm_Pub_MESSAGEBOX(frm_admin_Terase_MaxNrReached, Enum_MessageBox.MSG_ERROR)
                TmpMsg.ShowDialog()
                Exit Sub
            End If

            ' Starts from an empty object in VIEW_NEW mode. After OK, the values are read from the
            ' dialog's own Var_CurrentObj, not from CurrentObj.
            Dim TmpFormGroupItem As New frm_Osnovno_TERASE_Item
            Dim CurrentObj As New cls_osn_TERASA_Item

            TmpFormGroupItem.SetData(CurrentObj, Enum_DialogMode.VIEW_NEW)
            TmpFormGroupItem.ShowDialog()
            ' Repaints the list after the modal dialog closes, before the grid is changed.
            Me.Refresh()
            Application.DoEvents()
            ' if the records is created add it to the grid
            If TmpFormGroupItem.DialogResult = Windows.Forms.DialogResult.OK Then
                ' make new data row
                Dim dRow As DataRowView = Var_CurrentDataView.AddNew
                ' fill the data row
                dRow.Item("ts_id_pk") = TmpFormGroupItem.Var_CurrentObj.ID
                dRow.Item("ts_name") = TmpFormGroupItem.Var_CurrentObj.Naziv
                dRow.Item("ts_active") = TmpFormGroupItem.Var_CurrentObj.Aktivna
                ' ts_active_str is the displayed text column and is kept in step with the boolean
                ' ts_active by using str_DA or str_NE.
                If (TmpFormGroupItem.Var_CurrentObj.Aktivna = True) Then
                    dRow.Item("ts_active_str") = str_DA
                Else
                    dRow.Item("ts_active_str") = str_NE
                End If

                ' AddNew creates a pending row in the view. EndEdit commits it into the table;
                ' without it the row would stay uncommitted and would not count as a normal row.
                dRow.EndEdit()
                ' At this point the LIST GUI is loaded
                ' Select needed row
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, "ts_id_pk", TmpFormGroupItem.Var_CurrentObj.ID)

                '' set number of articles
                UltraGrid_Main.Text = frm_admin_Terase_gridCaption & " " & Var_CurrentDataView.Count
            End If
            TmpFormGroupItem.Dispose()
        Catch ex As Exception
            ' Logs the exception, then turns its text into a user-facing message through
            ' mod_public_Get_DBase_ErrorMessage and shows it.
            Call mod_log_ErrorFileWrite("79107018" & vbCrLf &
                                        ex.ToString)

            Dim ErrorMsgText As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim TmpForm As New frm_Pub_MESSAGEBOX(ErrorMsgText, Enum_MessageBox.MSG_ERROR)
            TmpForm.ShowDialog()
        End Try
    End Sub
    Public Sub StartOption_IZMJENA_TERASE()
        Try
            Dim TmpRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim TmpFormGroupItem As New frm_Osnovno_TERASE_Item
            Dim CurrentObj As New cls_osn_TERASA_Item
            ' With no active row nothing is opened, and the unused dialog is just disposed below.
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                ' get the reference to the active row
                TmpRow = UltraGrid_Main.ActiveRow

                ' now fill the object with data
                CurrentObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(TmpRow.Cells("ts_id_pk").Value)
                ' Field values come from the active row's cells, including the hidden ts_id_pk and
                ' ts_active columns, through the DB-to-app conversion helpers.
                CurrentObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(TmpRow.Cells("ts_name").Value)
                CurrentObj.Aktivna = mod_convert_data_DB_To_APP_Get_BOOLEAN(TmpRow.Cells("ts_active").Value)
                TmpFormGroupItem.SetData(CurrentObj, Enum_DialogMode.VIEW_EDIT)
                TmpFormGroupItem.ShowDialog()
                Me.Refresh()
                Application.DoEvents()
                ' if the records is created or modified add it to the grid
                If TmpFormGroupItem.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' add data to the datatable
                    TmpRow.Cells("ts_id_pk").Value = TmpFormGroupItem.Var_CurrentObj.ID
                    ' Writing to the cells edits the bound row. UpdateData afterwards commits
                    ' pending cell edits to the data source.
                    TmpRow.Cells("ts_name").Value = TmpFormGroupItem.Var_CurrentObj.Naziv
                    TmpRow.Cells("ts_active").Value = TmpFormGroupItem.Var_CurrentObj.Aktivna
                    If (TmpFormGroupItem.Var_CurrentObj.Aktivna = True) Then
                        TmpRow.Cells("ts_active_str").Value = str_DA
                    Else
                        TmpRow.Cells("ts_active_str").Value = str_NE
                    End If

                    ' update grid
                    UltraGrid_Main.UpdateData()
                    ' At this point the LIST GUI is loaded
                    ' Select needed row
                    Call mod_ultra_grid_SelectRow(UltraGrid_Main, "ts_id_pk", CurrentObj.ID)
                    ' The row is selected again by CurrentObj.ID, the ID it had before editing,
                    ' and then scrolled into view in the first row scroll region.
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(TmpRow)
                End If
            End If
            TmpFormGroupItem.Dispose()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("79107019" & vbCrLf &
                                        ex.ToString)

            Dim ErrorMsgText As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim TmpForm As New frm_Pub_MESSAGEBOX(ErrorMsgText, Enum_MessageBox.MSG_ERROR)
            TmpForm.ShowDialog()
        End Try
    End Sub
    Public Sub StartOption_BRISANJE_TERASE()
        ' Declared outside the Try block, together with CurrentObj, so both exist for the whole
        ' method.
        Dim TmpRow As Infragistics.Win.UltraWinGrid.UltraGridRow  ' reference direct to datarow
        Dim CurrentObj As New cls_osn_TERASA_Item
        Try
            ' IDEA: From Grid delete the row
            '       From datatable delete row
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                ' get the reference to the active row
                TmpRow = UltraGrid_Main.ActiveRow
                ' now fill the object with data
                CurrentObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(TmpRow.Cells("ts_id_pk").Value)
                CurrentObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(TmpRow.Cells("ts_name").Value)
                CurrentObj.Aktivna = mod_convert_data_DB_To_APP_Get_BOOLEAN(TmpRow.Cells("ts_active").Value)
                ' now get all the information from the database about this entry if any
                Dim DsForShowingInformations As DataSet
                ' Asks the database object for related information on this ID. Rows in its first
                ' table mean dependent data exists, and frm_Osn_DELETE_Ask lists them. Otherwise a
                ' simple yes/no question is shown. Any result other than OK exits before anything
                ' is deleted.
                DsForShowingInformations = var_DatabaseObject.DBase_DeleteInfo_TERASE(CurrentObj.ID)
                '  if service found something connected with the group that will be deleted, display the dialog and ask again
                If DsForShowingInformations.Tables(0).Rows.Count <> 0 Then
                    Dim TmpDeleteAskForm As New frm_Osn_DELETE_Ask
                    TmpDeleteAskForm.DisplayData(CurrentObj.Naziv, Enum_Form_Data_DeleteAsk.TERASE, DsForShowingInformations)
                    TmpDeleteAskForm.ShowDialog()
                    If TmpDeleteAskForm.DialogResult <> Windows.Forms.DialogResult.OK Then
                        TmpDeleteAskForm.Dispose()
                        Exit Sub
                    End If
                    TmpDeleteAskForm.Dispose()
                Else
                    ' if there is no additional informations for deleting - ask one more time
                    Dim TmpMsg As New frm_Pub_MESSAGEBOX(frm_admin_Terase_AskDelete, Enum_MessageBox.MSG_QUESTION)
                    TmpMsg.ShowDialog()
                    If TmpMsg.DialogResult <> Windows.Forms.DialogResult.OK Then
                        TmpMsg.Dispose()
                        Exit Sub
                    End If
                    TmpMsg.Dispose()
                End If

                Me.Refresh()
                ' delete it now from the database and from the grid
                Application.DoEvents()
                ' The database delete runs first, so if it throws, the catch shows the error and
                ' the grid row stays. The row index is read before TmpRow.Delete, while the row
                ' still exists, and Delete(False) removes it without the grid's own prompt. The
                ' row is then selected again by that former index, and the caption count is
                ' refreshed from the view.
                Dim ListIndex As Integer

                ' delete from database
                Call var_DatabaseObject.DBase_Delete_TERASE(CurrentObj.ID)
                ' remember the row index
                ListIndex = TmpRow.Index
                ' delete from listform
                TmpRow.Delete(False)
                ' At this point the LIST GUI is loaded
                ' Select needed row
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, ListIndex)

                ' set number of articles
                UltraGrid_Main.Text = frm_admin_Terase_gridCaption & " " & Var_CurrentDataView.Count
            End If
        Catch ex As Exception
            ' Same handling as in add and edit: the exception is logged, then shown as a
            ' database-derived message.
            Call mod_log_ErrorFileWrite("79107020" & vbCrLf &
                                        ex.ToString)

            ' show the error message
            Dim ErrorMsgText As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim TmpForm As New frm_Pub_MESSAGEBOX(ErrorMsgText, Enum_MessageBox.MSG_ERROR)
            TmpForm.ShowDialog()

        End Try
    End Sub
End Class
