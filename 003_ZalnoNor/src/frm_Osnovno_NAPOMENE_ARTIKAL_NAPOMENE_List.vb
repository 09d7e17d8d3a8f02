''' <summary>
''' Shows and edits the notes linked to one article, in a grid bound to a DataTable that the caller
''' passes in through SetData together with the article object. Adding goes through a multi-select
''' form fed by a table of all notes, which is loaded once and then kept. Each chosen note is
''' written to the database and appended to the view unless it is already listed, up to a row cap.
''' Deleting one note or all of them removes them from the database before touching the grid. After
''' each change the grid caption and V_napomena_Count are refreshed. Function keys, and outside PC
''' mode on-screen buttons, call the same StartOption routines; Escape closes with OK and the Cancel
''' button closes with Cancel.
''' </summary>
Public Class frm_Osnovno_NAPOMENE_ARTIKAL_NAPOMENE_List

    ''' <summary>
    ''' Default view of Var_CurrentDataTable and the grid's data source; rows added through it land
    ''' in that table.
    ''' </summary>
    Public Var_CurrentDataView As DataView
    Public Var_CurrentDataTable As DataTable
    ''' <summary>
    ''' Article whose ID scopes every insert and delete sent to the database from this form.
    ''' </summary>
    Public Var_Current_Article_Obj As cls_osn_ARTIKAL_Item
    ''' <summary>
    ''' Row cap checked as Count &gt; max - 1, so with the default 20 adding is refused once the
    ''' view already holds 20 rows.
    ''' </summary>
    Public Var_MaxNumberOfNapomenaInList As Integer = 20
    ''' <summary>
    ''' Cache of all notes, filled on the first add and reused by later adds on this form instance.
    ''' </summary>
    Public V_NapomeneDTable As DataTable
    ''' <summary>
    ''' Copy of the view's row count, refreshed by SetData, each add and each single delete, and
    ''' public so it can be read from outside the form.
    ''' </summary>
    Public V_napomena_Count As Integer


    ''' <summary>
    ''' Display_GUI and SetAllStaticStrings both need the controls built by InitializeComponent; if
    ''' any step throws, the error is logged and the form stays partly set up.
    ''' </summary>
    Public Sub New()

        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("558766500" & vbCrLf & ex.ToString)
        End Try

    End Sub

    '-------------------- KEY DOWN -------------------------------------------------------
    Private Sub frm_touch_screen_grupe_lista_artikala_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown


        Try

            ' F5 adds, F8 deletes the active note, F9 deletes all, F10/F11 open the shared
            ' calculator and calendar dialogs, and Escape sets DialogResult, which closes the form
            ' when it is shown modally.
            Select Case e.KeyCode

                Case Keys.F5
                    StartOption_UNOS_NAPOMENE()

                Case Keys.F8
                    StartOption_BRISANJE_NAPOMENE()

                Case Keys.F9
                    StartOption_BRISANJE_SVIH_NAPOMENA()

                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                    Exit Sub

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()

                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                Case Keys.F6

                Case Keys.F7


            End Select


        Catch ex As Exception

            mod_log_ErrorFileWrite("558766502" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Takes every caption from the language module, so the form follows the language that is
    ''' currently loaded.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            '------------- FORM MAIN -------------------------
            Me.Text = frm_admin_NapArtList_LblMain
            Me.lbl_main.Text = mod_LANGUAGE.frm_admin_NapArtikalList_LblMain
            Me.lbl_stat1.Text = mod_LANGUAGE.str_PT_NAZIV_ARTIKLA


            '----------------- BUTTONS -----------------------------
            Me.btn_UnosNapomene.Text = str_Btn_UNOS_NAPOMENE
            Me.btn_BrisanjeNapomene.Text = str_Btn_BRISANJE_NAPOMENE
            Me.btn_BrisanjeSvihNapomena.Text = str_Btn_BRISANJE_SVIH_NAPOMENA
            Me.lab_F_options_1.Text = mod_LANGUAGE.frm_admin_NapArtikalList_Foption_1
            Me.lab_F_options_2.Text = mod_LANGUAGE.frm_admin_NapArtikalList_Foption_2

        Catch ex As Exception

            mod_log_ErrorFileWrite("558766503" & vbCrLf & ex.ToString)

        End Try

    End Sub


    ''' <summary>
    ''' Must run before any StartOption routine, because they read Var_CurrentDataView and
    ''' Var_Current_Article_Obj. Binding to DefaultView means rows added to the view or cleared from
    ''' the table show in the grid without rebinding. With three notes the caption reads the grid
    ''' caption text followed by " 3".
    ''' </summary>
    Public Sub SetData(ByVal in_dtable As DataTable, ByVal InArticleObj As cls_osn_ARTIKAL_Item)

        Try

            Var_CurrentDataTable = in_dtable
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            Var_Current_Article_Obj = InArticleObj

            Me.lbl_artikal_name.Text = InArticleObj.Naziv

            '------ DATA -------------------
            Me.UltraGrid_Main.DataSource = Me.Var_CurrentDataView

            '----------- SET CAPTION ----------------

            Me.UltraGrid_Main.Text = frm_admin_NapArtikalList_GridCaption & " " & CStr(Me.Var_CurrentDataView.Count)

            Me.V_napomena_Count = Me.Var_CurrentDataView.Count

        Catch ex As Exception

            mod_log_ErrorFileWrite("558766504" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Adds a note only if its ID is not in the grid yet; a duplicate writes nothing to the
    ''' database or the view. The database insert runs first, so if it throws, the catch logs the
    ''' error and the view stays unchanged.
    ''' </summary>
    Public Sub AddNewNapomena_List_And_Database_IfNotExists(ByVal napID As Integer, ByVal napName As String)

        Try

            Dim IsArticleInList As Boolean = False
            Dim i As Integer
            For i = 0 To Me.UltraGrid_Main.Rows.Count - 1
                ' In this grid the note ID sits in nr_id_fk, while the selector's result table
                ' carries it as nr_id_pk.
                If mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(i).Cells("nr_id_fk").Value) = napID Then
                    IsArticleInList = True
                    Exit For
                End If
            Next

            If IsArticleInList = False Then
                Dim NewInsertedID As Integer = var_DatabaseObject.DBase_Insert_NARUDZBE_NAPOMENE_ARTIKAL(napID, Me.Var_Current_Article_Obj.ID)

                ' AddNew followed by EndEdit commits the new row into the underlying DataTable,
                ' which makes it appear in the bound grid.
                Dim rowview As DataRowView = Me.Var_CurrentDataView.AddNew()
                rowview("nr_id_fk") = napID
                rowview("nr_napomena") = napName
                rowview.EndEdit()

                '---- Select new row ------------------------
                mod_ultra_grid_SelectRow(Me.UltraGrid_Main, "nr_id_fk", CStr(napID))
            End If

        Catch ex As Exception

            mod_log_ErrorFileWrite("558766505" & vbCrLf & ex.ToString)

        End Try

    End Sub


    '------------------ DISPLAY GUI ----------------------
    Private Sub Display_GUI()

        ' Applies skin styling to every control first, then picks the layout by program type. On
        ' PC the grid fills the form, the touch buttons are hidden and the F-key hint labels are
        ' shown; otherwise it is the reverse.
        Try

            '------- MAIN --------------------------------
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_artikal_name)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)

            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            '--------- ULTRA GRID -------------------------

            Call SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            '--------- BUTTONS -----------------------------

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_UnosNapomene)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_BrisanjeNapomene)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_BrisanjeSvihNapomena)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.btn_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            '------------ Is PC ----------------------------
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then


                '----- Set Dock ------------
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.btn_UnosNapomene.Visible = False
                Me.btn_BrisanjeNapomene.Visible = False
                Me.btn_BrisanjeSvihNapomena.Visible = False
                Me.btn_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else

                Me.btn_UnosNapomene.Visible = True
                Me.btn_BrisanjeNapomene.Visible = True
                Me.btn_BrisanjeSvihNapomena.Visible = True
                Me.btn_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False

            End If

        Catch ex As Exception

            mod_log_ErrorFileWrite("558766506" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Selecting the row on activation makes the highlight follow keyboard moves and the navigation
    ''' buttons.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            Me.UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception

            mod_log_ErrorFileWrite("558766516" & vbCrLf & ex.ToString)

        End Try

    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            ' Every column is hidden and locked first and then only nr_napomena is shown, with a
            ' header, width 140 and left alignment, so any other columns in the bound table stay
            ' hidden.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Call mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "nr_napomena", str_GridHeader_NAPOMENA, "", CStr(140), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)


        Catch ex As Exception

            mod_log_ErrorFileWrite("558766517" & vbCrLf & ex.ToString)

        End Try


    End Sub

    ''' <summary>
    ''' One handler serves all four navigation buttons; the helper decides the direction from the
    ''' button's Name, so renaming a button changes what it does.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click

        Try

            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, btn.Name)

        Catch ex As Exception

            mod_log_ErrorFileWrite("558766508" & vbCrLf & ex.ToString)

        End Try

    End Sub

    Private Sub UltraButton_All_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_UnosNapomene.Click, btn_Cancel.Click, btn_BrisanjeSvihNapomena.Click, btn_BrisanjeNapomene.Click

        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' The dispatch is by control name, like the navigation handler. Cancel returns
            ' DialogResult.Cancel, whereas Escape returns OK.
            Select Case btn.Name

                Case "btn_UnosNapomene" : StartOption_UNOS_NAPOMENE()
                Case "btn_BrisanjeNapomene" : StartOption_BRISANJE_NAPOMENE()
                Case "btn_BrisanjeSvihNapomena" : StartOption_BRISANJE_SVIH_NAPOMENA()
                Case "btn_Cancel" : Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception

            mod_log_ErrorFileWrite("558766509" & vbCrLf & ex.ToString)

        End Try

    End Sub

    Public Sub StartOption_UNOS_NAPOMENE()

        ' The cap is checked before the selector opens and again before each chosen note, because
        ' the view grows inside the loop. For example, with 18 rows and 5 new notes chosen, two
        ' are added and the third raises the error and ends the loop.
        Try

            '------------ Check If Number Of Napomena is Extended --------------------
            If Me.Var_CurrentDataView.Count > Me.Var_MaxNumberOfNapomenaInList - 1 Then
                Dim MsgBox As New frm_Pub_MESSAGEBOX(frm_admin_NapArtikalList_MsgBox_MaxNr, Enum_MessageBox.MSG_ERROR)
                MsgBox.ShowDialog()
                Exit Sub
            End If

            '---------------- Reload Napomene Table --------------------------------------
            If Me.V_NapomeneDTable Is Nothing Then
                ' Loaded only while the cache is empty. The IsSelected column is added only on
                ' this path, so it is added once per form instance.
                Dim obj_napomene_all As cls_osn_ARTIKLI_NAPOMENE = var_DatabaseObject.DBase_Get_NARUDZBE_NAPOMENE_FULL()
                Me.V_NapomeneDTable = obj_napomene_all.DTable_NAPOMENE_With_Artikli_Count

                '---- Add Column Is Selected ------------
                Me.V_NapomeneDTable.Columns.Add("IsSelected", Type.GetType("System.String"))

            End If

            '--- Call For select Form --------------------------
            Using frmMultiSel As New frm_Osnovno_NAPOMENE_List_MultiSelect
            frmMultiSel.SetData(Me.V_NapomeneDTable)
            frmMultiSel.ShowDialog()
            ' Refresh and DoEvents repaint this form after the modal selector closes and before
            ' the loop runs.
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            '----------------------- Get Description --------------------------------

            If frmMultiSel.DialogResult = Windows.Forms.DialogResult.OK Then

                ' The selector's result rows must provide nr_id_pk and nr_napomena, which are read
                ' below.
                Dim SelectedTable As DataTable = frmMultiSel.sel_NapomeneDTable

                Dim i As Integer
                Dim napID As Integer
                Dim napName As String
                For i = 0 To SelectedTable.Rows.Count - 1

                    ' A failure on one selected note is caught here without logging, so the loop
                    ' goes on with the next note; the insert helper logs its own errors.
                    Try

                        If Me.Var_CurrentDataView.Count > Me.Var_MaxNumberOfNapomenaInList - 1 Then
                            Dim MsgBox As New frm_Pub_MESSAGEBOX(frm_admin_NapArtikalList_MsgBox_MaxNr, Enum_MessageBox.MSG_ERROR)
                            MsgBox.ShowDialog()
                            Exit For
                        End If

                        napID = mod_convert_data_DB_To_APP_Get_INTEGER(SelectedTable.Rows(i).Item("nr_id_pk"))
                        napName = mod_convert_data_DB_To_APP_Get_TEXT(SelectedTable.Rows(i).Item("nr_napomena"))

                        Call AddNewNapomena_List_And_Database_IfNotExists(napID, napName)

                        '----------- SET CAPTION ----------------

                        Me.UltraGrid_Main.Text = frm_admin_NapArtikalList_GridCaption & " " & CStr(Me.Var_CurrentDataView.Count)

                        Me.V_napomena_Count = Me.Var_CurrentDataView.Count

                    Catch ex As Exception

                    End Try

                Next
            End If
            End Using

        Catch ex As Exception

            ' The exception text is turned into a user message, shown in an error box and also
            ' written to the log.
            Dim message_text As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim MsgBox As New frm_Pub_MESSAGEBOX(message_text, Enum_MessageBox.MSG_ERROR)
            MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("558766520" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Removes the active note from the database for this article, then from the grid, after the
    ''' user confirms.
    ''' </summary>
    Public Sub StartOption_BRISANJE_NAPOMENE()

        Try

            If Not Me.UltraGrid_Main.ActiveRow Is Nothing Then

                Dim ActiveRow As Infragistics.Win.UltraWinGrid.UltraGridRow = Me.UltraGrid_Main.ActiveRow
                ' The ID is read before the confirmation dialog, while ActiveRow still refers to
                ' the row the user chose.
                Dim napID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(ActiveRow.Cells("nr_id_fk").Value)

                Dim ActiveRowIndex As Integer
                Dim MsgBox As New frm_Pub_MESSAGEBOX(frm_admin_NapArtikalList_MsgBox_Delete, Enum_MessageBox.MSG_QUESTION)
                MsgBox.ShowDialog()
                Me.Refresh()
                System.Windows.Forms.Application.DoEvents()

                If MsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The database delete comes first; if it throws, the grid row is kept and the
                    ' error is shown.
                    var_DatabaseObject.DBase_Delete_NARUDZBE_NAPOMENA_ARTIKAL(napID, Me.Var_Current_Article_Obj.ID)

                    ActiveRowIndex = ActiveRow.Index
                    ' Delete(False) removes the row without the grid's own confirmation prompt,
                    ' since the question has already been asked.
                    ActiveRow.Delete(False)
                    ' Passes the old index to the selection helper so that the row that moved into
                    ' that position can become active.
                    mod_ultra_grid_SelectRow(Me.UltraGrid_Main, ActiveRowIndex)

                    '----------- SET CAPTION ----------------

                    Me.UltraGrid_Main.Text = frm_admin_NapArtikalList_GridCaption & " " & CStr(Me.Var_CurrentDataView.Count)

                    Me.V_napomena_Count = Me.Var_CurrentDataView.Count

                End If
            End If

        Catch ex As Exception

            Dim message_text As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim MsgBox As New frm_Pub_MESSAGEBOX(message_text, Enum_MessageBox.MSG_ERROR)
            MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("558766521" & vbCrLf & ex.ToString)

        End Try

    End Sub

    ''' <summary>
    ''' Deletes all notes of the article in one database call, then empties the local table.
    ''' </summary>
    Public Sub StartOption_BRISANJE_SVIH_NAPOMENA()

        Try

            ' With an empty grid the confirmation dialog is skipped.
            If Me.UltraGrid_Main.Rows.Count = 0 Then Exit Sub

            Dim MsgBox As New frm_Pub_MESSAGEBOX(frm_admin_NapArtikalList_MsgBox_DeleteAll, Enum_MessageBox.MSG_QUESTION)
            MsgBox.ShowDialog()
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()

            If MsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                var_DatabaseObject.DBase_Delete_NARUDZBE_NAPOMENA_ARTIKAL_ALL(Me.Var_Current_Article_Obj.ID)
                Me.Var_CurrentDataTable.Rows.Clear()
                ' Rebinding through SetData resets the caption and V_napomena_Count to 0 after the
                ' table has been cleared.
                Me.SetData(Me.Var_CurrentDataTable, Me.Var_Current_Article_Obj)
            End If

        Catch ex As Exception

            Dim message_text As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim MsgBox As New frm_Pub_MESSAGEBOX(message_text, Enum_MessageBox.MSG_ERROR)
            MsgBox.ShowDialog()
            mod_log_ErrorFileWrite("558766522" & vbCrLf & ex.ToString)

        End Try

    End Sub

End Class
