' Shows a modal dialog where the user tags any number of notes from a caller-supplied DataTable
' and gets the tagged ones back. The caller passes the table to SetData, which binds its sorted
' default view to the grid. Every tagging path (cell click, Enter, the buttons, select all,
' unselect all) writes ">" or an empty value into the IsSelected column and then recounts the tags
' through RedisplayGridHeaderText. Start_Foption_CONTINUE copies the tagged rows into
' sel_NapomeneDTable and closes with OK only when at least one note is tagged. The dialog can also
' add and edit notes through frm_Osnovno_NAPOMENE_Item and delete them from the database, keeping
' the bound view in step. F-keys and touch buttons reach the same Start_Foption_ methods, and
' Display_GUI shows only one of the two control sets.
Imports Infragistics.Win
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars

Public Class frm_Osnovno_NAPOMENE_List_MultiSelect

    ''' <summary>
    ''' Holds the DefaultView of the table given to SetData. The grid is bound to this view, so rows
    ''' added through AddNew show up in the grid and in the table.
    ''' </summary>
    Public Var_CurrentDataView As DataView        ' Multiview on DataTable
    Public Var_CurrentDataTable As DataTable        ' Multiview on DataTable
    ''' <summary>
    ''' Filled only by Start_Foption_CONTINUE and read by the caller after an OK result. It holds
    ''' only nr_id_pk and nr_napomena, and stays Nothing if Continue never ran.
    ''' </summary>
    Public sel_NapomeneDTable As DataTable


    ''' <summary>
    ''' Builds the controls and styles them before any data is set. A failure is logged rather than
    ''' raised, so the form is still constructed.
    ''' </summary>
    Public Sub New()
        ' Poziv je potreban za Windows Form dizajnera.
        Try
            InitializeComponent()


            '---------------------------------------------------------------------------------------
            ' Dodajte sav init kod nakon poziva InitializeComponent
            '---------------------------------------------------------------------------------------
            ' 1.3. DISPLAY GUI CONTROLS 
            ' ---------------------------------------------
            Display_GUI()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120000" & vbNewLine & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Clears every tag on each load, so values already in the incoming table's IsSelected column
    ''' do not carry over. SetData must be called before ShowDialog. Otherwise the grid has no rows
    ''' and the header caption fails on a Nothing view; that error is only logged.
    ''' </summary>
    Private Sub frm_ListaArtikla_multiselect_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' SET STATIC LANGUAGE STRINGS
            ' ------------------------
            Call SetAllStaticStrings()
            ' UNSELECT ALL BY DEFAULT 
            '----------------------
            Call Start_Foption_UNSELECT_ALL()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120001" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub frm_ListaArtikla_multiselect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' The keys run the same Start_Foption_ actions as the touch buttons. F4 and F7 fall
            ' into an empty case and have no effect.
            Select Case e.KeyCode
                ' multiselect 
                Case Keys.Enter
                    ' Enter toggles the active row and then moves to the next row, so pressing it
                    ' repeatedly walks down the list.
                    Call Start_Foption_SELECT_UNSELECT()
                Case Keys.F2
                    Call Start_Foption_SELECT_ALL()
                Case Keys.F3
                    Call Start_Foption_UNSELECT_ALL()
                Case Keys.F5
                    Call Start_Foption_UPIS_NAPOMENE()
                Case Keys.F6
                    Call Start_Foption_IZMJENA_NAPOMENE()
                Case Keys.F8
                    Call Start_Foption_BRISI_NAPOMENU()

                Case Keys.F9
                    ' Closes the dialog only when at least one note is tagged; otherwise the key
                    ' seems to do nothing.
                    Call Start_Foption_CONTINUE()

                    ' moduli  
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                    '
                    ' exit 
                Case Keys.Escape
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Keys.F4, Keys.F7

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            ' All captions come from module-level language strings, so this must run after those
            ' strings are loaded.
            Me.Text = str_NapListMulti_Caption

            ' BUTTONS 
            '------------------------------
            UltraButton_OznaciPonisti.Text = str_Btn_OZNACI_POSNISTI
            UltraButton_OznaciSve.Text = str_Btn_OZNACI_SVE
            UltraButton_PonistiSve.Text = str_Btn_PONISTI_SVE

            UltraButton_UPIS_NAPOMENE.Text = str_Btn_UNOS_NAPOMENE
            UltraButton_IZMJENA_NAPOMENE.Text = str_Btn_IZMJENA_NAPOMENE
            UltraButton_BRISI_NAPOMENU.Text = str_Btn_BRISANJE_NAPOMENE

            '  LABELS
            '----------------------------
            lab_F_options_1.Text = str_NapListMulti_Foptions_1
            lab_F_options_2.Text = str_NapListMulti_Foptions_2

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Expects a table with IsSelected, nr_id_pk, nr_napomena and BrArt columns; other methods read
    ''' or write all four. Assigning the DataSource raises InitializeLayout, which decides which
    ''' columns are visible.
    ''' </summary>
    Public Sub SetData(ByVal in_DTable As DataTable)

        Try
            Var_CurrentDataTable = in_DTable
            ' SORT NOTES ON MULTIVIEW 
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            ' Rows appear alphabetically by note text, so a note starting with "B" is listed above
            ' one starting with "L", and grid row indexes follow this order.
            Var_CurrentDataView.Sort = "nr_napomena"

            ' SET GRID DATASOURCE
            UltraGrid_Main.DataSource = Var_CurrentDataView
            Call RedisplayGridHeaderText()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh two-column table from the grid's current rows in displayed (sorted) order.
    ''' Only cells equal to "&gt;" count; DBNull and "" are both treated as untagged. If an
    ''' exception occurs midway, the rows collected so far are still returned.
    ''' </summary>
    Public Function GetSelectedNapomeneDataTable() As DataTable
        Dim Var_Table As New DataTable
        Dim Var_Index As Integer 'grid row number 

        Try

            ' SET NEW DATATABLE COLUMNS
            Var_Table.Columns.Add("nr_id_pk", Type.GetType("System.Int32"))
            Var_Table.Columns.Add("nr_napomena", Type.GetType("System.String"))

            ' Selected notes are marked with  ">" char  
            For Var_Index = 0 To UltraGrid_Main.Rows.Count - 1
                ' tag selected rows
                If UltraGrid_Main.Rows(Var_Index).Cells("IsSelected").Value IsNot DBNull.Value Then
                    ' The DBNull test just above guards this comparison, so unset cells are
                    ' skipped rather than compared with a string.
                    If UltraGrid_Main.Rows(Var_Index).Cells("IsSelected").Value = ">" Then
                        ' Example: three rows tagged ">", "" and DBNull give a one-row result
                        ' holding the first row's id and text.
                        Var_Table.Rows.Add(UltraGrid_Main.Rows(Var_Index).Cells("nr_id_pk").Value, UltraGrid_Main.Rows(Var_Index).Cells("nr_napomena").Value)
                    End If
                End If
            Next

            GetSelectedNapomeneDataTable = Var_Table

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120005" & vbNewLine & ex.ToString)
            GetSelectedNapomeneDataTable = Var_Table
        End Try
    End Function

    ''' <summary>
    ''' Counts the tagged grid rows and writes both totals into the grid caption. Example: five
    ''' notes with two tagged give caption 1, then " 5   ", then caption 2, then " 2". The total
    ''' comes from the view's Count, while the tagged count comes from the grid rows.
    ''' </summary>
    Public Sub RedisplayGridHeaderText()

        Dim Var_RowNum As Integer
        Dim Var_SelectedCount As Integer

        Try
            Var_SelectedCount = 0
            For Var_RowNum = 0 To UltraGrid_Main.Rows.Count - 1
                ' Selected rows
                If UltraGrid_Main.Rows(Var_RowNum).Cells("IsSelected").Value IsNot DBNull.Value Then
                    If UltraGrid_Main.Rows(Var_RowNum).Cells("IsSelected").Value = ">" Then
                        Var_SelectedCount = Var_SelectedCount + 1
                    End If
                End If
            Next

            ' Set text of the grid 
            UltraGrid_Main.Text = str_NapListMulti_GridCaption_1 & " " & Var_CurrentDataView.Count & "   " & str_NapListMulti_GridCaption_2 & " " & Var_SelectedCount

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120006" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ' #############################################################
    ' ##### ##### GUI FUNCTIONS ##### ##### 
    ' #############################################################
    Private Sub Display_GUI()
        ' Runs from the constructor, so it styles controls before any data exists and picks the
        ' keyboard or touch layout once per form instance.
        Try
            ' ##### ##### FORM ##### #####
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            ' ##### ##### OPTION BUTTONS ##### #####
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)

            '##################################################
            ' SET GUI -  ULTRAGRID
            ' ------------------------------------------------- 
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            ' ##### ##### ULTRA BUTTONS - ACTIONS ##### #####
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UPIS_NAPOMENE)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZMJENA_NAPOMENE)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI_NAPOMENU)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OznaciPonisti)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OznaciSve)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PonistiSve)

            ' ##### ##### ULTRA BUTTONS ##### #####
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' Navigation
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            ' #########################################
            ' VISUAL OPTIONS - PER PROGRAM TYPE
            ' ---------------------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                ' With the buttons hidden, the grid takes the whole client area.
                UltraGrid_Main.Dock = DockStyle.Fill

                ' TOUCH OPTIONS 
                ' ------------------------
                UltraButton_UPIS_NAPOMENE.Visible = False
                UltraButton_IZMJENA_NAPOMENE.Visible = False
                UltraButton_BRISI_NAPOMENU.Visible = False

                UltraButton_OznaciPonisti.Visible = False
                UltraButton_OznaciSve.Visible = False
                UltraButton_PonistiSve.Visible = False

                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                ' KEYBOARD OPTIONS 
                ' ------------------------
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else

                ' TOUCH OPTION 
                ' ------------------------
                UltraButton_UPIS_NAPOMENE.Visible = True
                UltraButton_IZMJENA_NAPOMENE.Visible = True
                UltraButton_BRISI_NAPOMENU.Visible = True

                UltraButton_OznaciPonisti.Visible = True
                UltraButton_OznaciSve.Visible = True
                UltraButton_PonistiSve.Visible = True

                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                ' KEYBOARD OPTIONS 
                ' ------------------------
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ' #############################################################
    ' ##### ##### ULTRAGRID EVENTS (.APPEARANCE.DESIGN) ##### ##### 
    ' #############################################################

    Private Sub UltraGrid_Main_ClickCell(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles UltraGrid_Main.ClickCell
        ' A click on any cell toggles the tag of the active row. DBNull or any text other than ">"
        ' becomes ">", and ">" becomes "". Unlike Enter, the click does not move to the next row.
        Try

            ' TAG / UNTAG THE NOTE 
            ' -----------------------------
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If UltraGrid_Main.ActiveRow.Cells("IsSelected").Value Is DBNull.Value Then
                    UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">"
                Else
                    If UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">" Then
                        UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ""
                    Else
                        UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">"
                    End If
                End If
            End If

            'REDISPLAY THE TEXT ON A GRID HEADER 
            ' ------------------------------------
            Call RedisplayGridHeaderText()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120058" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Keeps the grid's selection highlight on the active row, so moving with keys or
            ' navigation buttons shows where the next toggle will land.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120018" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' Hides every column first, so any extra column in the supplied table stays invisible. It
        ' then shows the tag, note text and BrArt columns at positions 0, 1 and 2 with widths 50,
        ' 150 and 50.
        Try
            ' SET ALL COLUMNS UNVISIBLE 
            '--------------------------------
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' OBLIGATORY COLUMNS 
            ' --------------------------------
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "IsSelected", str_GridHeader_SEL, "", 50, HAlign.Center, HAlign.Center, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "nr_napomena", str_GridHeader_NAPOMENA, "", 150, HAlign.Left, HAlign.Left, 1)

            ' OPTIONAL COLUMNS 
            ' --------------------------------
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "BrArt", str_GridHeader_BR_ART, "", 50, HAlign.Center, HAlign.Center, 2)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120019" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim clickedButton As UltraButton = DirectCast(sender, UltraButton)
            ' The helper receives the button's control name, so the designer names of these four
            ' buttons decide which way the grid moves.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, clickedButton.Name)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447123245" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '  ##### ##### EVENTS ALL CONTROLS  ##### ######
    ' -----------------------------------------------------------------
    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_PonistiSve.Click, UltraButton_OznaciSve.Click, UltraButton_OznaciPonisti.Click, UltraButton_OK.Click, UltraButton_Cancel.Click, UltraButton_IZMJENA_NAPOMENE.Click, UltraButton_BRISI_NAPOMENU.Click, UltraButton_UPIS_NAPOMENE.Click
        Try
            Dim MyControl As Control = DirectCast(sender, UltraButton)
            ' Dispatches on the control name as a string. Renaming a button in the designer stops
            ' its case from matching, and the click then does nothing.
            Select Case MyControl.Name

                Case "UltraButton_UPIS_NAPOMENE"
                    Call Start_Foption_UPIS_NAPOMENE()

                Case "UltraButton_IZMJENA_NAPOMENE"
                    Call Start_Foption_IZMJENA_NAPOMENE()

                Case "UltraButton_BRISI_NAPOMENU"
                    Call Start_Foption_BRISI_NAPOMENU()

                Case "UltraButton_OznaciPonisti"
                    Call Start_Foption_SELECT_UNSELECT()

                Case "UltraButton_OznaciSve"
                    Call Start_Foption_SELECT_ALL()

                Case "UltraButton_PonistiSve"
                    Call Start_Foption_UNSELECT_ALL()

                Case "UltraButton_OK"
                    Call Start_Foption_CONTINUE()

                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447123246" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the note form in new mode with id -1 and empty text. On OK, the id and text the form
    ''' returns are appended to the bound view as a new untagged row with BrArt 0. Errors are logged
    ''' and shown to the user in a message box.
    ''' </summary>
    Public Sub Start_Foption_UPIS_NAPOMENE()
        Dim frm_AddItem As frm_Osnovno_NAPOMENE_Item

        Try
            frm_AddItem = New frm_Osnovno_NAPOMENE_Item()
            frm_AddItem.SetData(-1, "", Enum_DialogMode.VIEW_NEW)
            frm_AddItem.ShowDialog()
            ' Repaints this form and pumps pending messages after the modal form closes, before
            ' the grid is changed.
            Me.Refresh()
            Application.DoEvents()

            If frm_AddItem.DialogResult = Windows.Forms.DialogResult.OK Then
                ' add new row at multiview
                Dim Var_NewRowView As DataRowView
                ' Adding through the view, not the grid, keeps the new row in the same sorted view
                ' the grid is bound to.
                Var_NewRowView = Var_CurrentDataView.AddNew()
                Var_NewRowView("IsSelected") = DBNull.Value
                Var_NewRowView("nr_id_pk") = frm_AddItem.Var_Nap_ID
                Var_NewRowView("nr_napomena") = frm_AddItem.Var_Nap_Name
                Var_NewRowView("BrArt") = 0
                ' EndEdit commits the pending row into the table. Without it, the row stays an
                ' uncommitted AddNew row and is not placed in sorted order.
                Var_NewRowView.EndEdit()

                ' Make newly added note the current row
                mod_ultra_grid_SelectRow(UltraGrid_Main, "nr_id_pk", CStr(frm_AddItem.Var_Nap_ID))
                Call RedisplayGridHeaderText()
            End If
            frm_AddItem.Dispose()


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447123202" & vbNewLine & ex.ToString)
            Dim Var_errorMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMSG_DB As New frm_Pub_MESSAGEBOX(Var_errorMsg, Enum_MessageBox.MSG_ERROR)
            frmMSG_DB.ShowDialog()
            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the active row's id and text through the conversion helpers and opens the note form in
    ''' edit mode. On OK, only the text cell is replaced and the id is left as it was. With no
    ''' active row, nothing happens apart from creating and disposing the form.
    ''' </summary>
    Public Sub Start_Foption_IZMJENA_NAPOMENE()
        Dim Var_Row As UltraGridRow
        Dim frm_EditItem As frm_Osnovno_NAPOMENE_Item
        Dim Var_ID As Integer
        Dim Var_NapName As String

        Try
            frm_EditItem = New frm_Osnovno_NAPOMENE_Item()

            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                ' =================================================================================
                ' GET DATA FROM GRID 
                ' =================================================================================
                Var_Row = UltraGrid_Main.ActiveRow
                Var_ID = mod_convert_data_DB_To_APP_Get_INTEGER(Var_Row.Cells("nr_id_pk").Value)
                Var_NapName = mod_convert_data_DB_To_APP_Get_TEXT(Var_Row.Cells("nr_napomena").Value)

                ' SET DATA TO THE FORM
                ' ===================================
                frm_EditItem.SetData(Var_ID, Var_NapName, Enum_DialogMode.VIEW_EDIT)
                frm_EditItem.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                If frm_EditItem.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' =====================================================================
                    ' UPDATE THE GRID ROW 
                    ' =====================================================================
                    Var_Row.Cells("nr_napomena").Value = frm_EditItem.Var_Nap_Name
                    ' COMMIT DATA CHANGES IN THE GRID 
                    UltraGrid_Main.UpdateData()

                    ' ============================================================
                    ' SELECT THE ROW / UPDATE THE GRID VIEW 
                    ' ============================================================
                    mod_ultra_grid_SelectRow(UltraGrid_Main, "nr_id_pk", CStr(Var_ID))
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(Var_Row)
                End If
            End If
            frm_EditItem.Dispose()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447123201" & vbNewLine & ex.ToString)
            Dim Var_errorMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMSG_DB As New frm_Pub_MESSAGEBOX(Var_errorMsg, Enum_MessageBox.MSG_ERROR)
            frmMSG_DB.ShowDialog()
            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation, deletes the note in the database first, and only then removes the
    ''' grid row. If the database call throws, the grid row stays and the error is shown in a
    ''' message box.
    ''' </summary>
    Public Sub Start_Foption_BRISI_NAPOMENU()
        Dim Var_NapID As Integer
        Dim Var_DeleteRowIndex As Integer

        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                Var_NapID = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("nr_id_pk").Value)
                Var_DeleteRowIndex = -1

                Dim frmMSG_DB As New frm_Pub_MESSAGEBOX(str_NapListMulti_AskDelete, Enum_MessageBox.MSG_QUESTION)
                frmMSG_DB.ShowDialog()
                Me.Refresh()
                Application.DoEvents()

                If frmMSG_DB.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' ============================================
                    ' DELETE DATABASE ROW
                    ' ============================================
                    var_DatabaseObject.DBase_Delete_NARUDZBE_NAPOMENA(Var_NapID)
                    ' ============================================
                    ' DELETE GRID ROW
                    ' ============================================
                    Var_DeleteRowIndex = UltraGrid_Main.ActiveRow.Index
                    ' Passing False stops the grid from showing its own delete prompt, since the
                    ' question was already asked above.
                    UltraGrid_Main.ActiveRow.Delete(False)
                    mod_ultra_grid_SelectRow(UltraGrid_Main, Var_DeleteRowIndex)
                    Call RedisplayGridHeaderText()
                End If
                frmMSG_DB.Dispose()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447123200" & vbNewLine & ex.ToString)
            Dim Var_errorMsg As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmMSG_DB As New frm_Pub_MESSAGEBOX(Var_errorMsg, Enum_MessageBox.MSG_ERROR)
            frmMSG_DB.ShowDialog()
            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the active row's tag the same way a cell click does, then activates the next
    ''' sibling. On the last row the active row stays put, so another call toggles that same row
    ''' back.
    ''' </summary>
    Public Sub Start_Foption_SELECT_UNSELECT()
        Dim Var_Sibling As UltraGridRow
        Try
            ' SELECT UNSELECT NOTE 
            '----------------------------------
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                If UltraGrid_Main.ActiveRow.Cells("IsSelected").Value Is DBNull.Value Then
                    UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">"
                Else
                    If UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">" Then
                        UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ""
                    Else
                        UltraGrid_Main.ActiveRow.Cells("IsSelected").Value = ">"
                    End If
                End If
            End If

            ' GO NEXT ROW IF EXISTS 
            ' ------------------------------
            If UltraGrid_Main.ActiveRow IsNot Nothing AndAlso UltraGrid_Main.ActiveRow.HasNextSibling() = True Then
                Var_Sibling = UltraGrid_Main.ActiveRow.GetSibling(SiblingRow.Next)
                Var_Sibling.Selected = True
                Var_Sibling.Activate()
            End If

            'REDISPLAY THE TEXT ON A GRID HEADER 
            ' ------------------------------------
            Call RedisplayGridHeaderText()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120020" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub Start_Foption_SELECT_ALL()
        Dim Var_RowNum As Integer

        Try

            ' SET ALL TO TRUE
            For Var_RowNum = 0 To UltraGrid_Main.Rows.Count - 1
                ' Tags every grid row regardless of its current value.
                UltraGrid_Main.Rows(Var_RowNum).Cells("IsSelected").Value = ">"
            Next

            'REDISPLAY THE TEXT ON A GRID HEADER 
            Call RedisplayGridHeaderText()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120021" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub Start_Foption_UNSELECT_ALL()
        Dim Var_RowNum As Integer

        Try

            ' SET ALL TO FALSE
            For Var_RowNum = 0 To UltraGrid_Main.Rows.Count - 1
                ' Writes "" rather than DBNull. Both count as untagged in
                ' GetSelectedNapomeneDataTable and RedisplayGridHeaderText.
                UltraGrid_Main.Rows(Var_RowNum).Cells("IsSelected").Value = ""
            Next

            'REDISPLAY THE TEXT ON A GRID HEADER 
            Call RedisplayGridHeaderText()

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120022" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub Start_Foption_CONTINUE()

        Try
            ' The result table is rebuilt on every call, so earlier results are replaced even when
            ' the dialog stays open.
            sel_NapomeneDTable = Me.GetSelectedNapomeneDataTable()

            ' With nothing tagged, no DialogResult is set and the form stays open without any
            ' message to the user.
            If sel_NapomeneDTable.Rows.Count <> 0 Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("447120023" & vbNewLine & ex.ToString)
        End Try
    End Sub
End Class
