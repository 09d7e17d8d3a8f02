''' <summary>
''' Lets the user maintain a list of predefined order messages, each row holding a Nar_Index number
''' and a Nar_Poruka text, shown in an Infragistics grid bound to a sorted DataView. The caller
''' hands in a settings object through SetData, which binds the grid. Function keys and on-screen
''' buttons both route into the same four StartOption routines, which change an index, add, edit or
''' delete a row. Each successful change raises a dirty flag, and on closing, if the flag is set,
''' the view is copied back into the shared config object and serialized to a file in the
''' application directory. Every method catches its own exceptions and logs them with a distinct
''' numeric code.
''' </summary>
Public Class frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE
    ''' <summary>
    ''' View over the settings table assigned by SetData and sorted by Nar_Index; all edits, row
    ''' counts and the save on close go through it, so SetData must run before any option is used,
    ''' otherwise the option fails with a null reference that is caught and logged.
    ''' </summary>
    Private curDView As DataView
    ''' <summary>
    ''' Raised only after a completed index change, insert, edit or delete; FormClosing writes the
    ''' file only when it is true, so opening and browsing the list writes nothing.
    ''' </summary>
    Private is_Form_Ditry As Boolean = False


    ''' <summary>
    ''' Styling and captions are applied here, but no data is bound; SetData has to be called
    ''' separately before the form is shown.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            'prepare configuration for form
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            ' Each catch writes a fixed numeric code followed by the exception text, so a log
            ' entry can be traced back to the method that failed.
            Call mod_log_ErrorFileWrite("7689100000" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' F2, F5, F6 and F8 start the same routines as the INDEX, UPIS, IZMJENA and BRISI buttons, so
    ''' keyboard and on-screen use behave alike.
    ''' </summary>
    Private Sub frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    Call StartOption_INDEX()

                Case Keys.F5
                    Call StartOption_UNOS()

                Case Keys.F6
                    Call StartOption_IZMJENA()

                Case Keys.F8
                    Call StartOption_BRISANJE()
                Case Keys.F10
                    ' Calculator and calendar are shared form instances shown modally on top of
                    ' this form.
                    memFrm_Calculator.ShowDialog()

                Case Keys.F11
                    memFrm_Calendar.ShowDialog()

                Case Keys.Escape
                    ' Escape closes the modal form with OK, while the Cancel button closes it with
                    ' Cancel; FormClosing saves based on the dirty flag alone, so edits are kept
                    ' either way.
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                ' F3, F4, F7 and F9 are matched with empty bodies and do nothing here.
                Case Keys.F3
                Case Keys.F4

                Case Keys.F7
                Case Keys.F9
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100001" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
            If is_Form_Ditry = True Then
                ' ToTable copies the rows currently in the view, in Nar_Index order, into a new
                ' table that replaces the config's table, so the saved file holds the rows sorted
                ' by index and without deleted rows.
                varConfig_NARUDZBA_PREDEFINIRANE_PORUKE.Var_DataTable = curDView.ToTable

                ' The whole config object is serialized to app_directory plus the config file
                ' name; a failure is only logged, and the form still closes because e.Cancel is
                ' never set.
                Call modFile_SaveObject_Serialized(varConfig_NARUDZBA_PREDEFINIRANE_PORUKE, app_directory + "\" + str_CONFIG_FILE_NAME_narudzba_predefinirane_poruke)
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100002" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            ' The window title and the headline label share one caption string.
            Me.Text = frm_set_nar_predef_poruke_MainLabel
            lbl_main.Text = frm_set_nar_predef_poruke_MainLabel
            lbl_description.Text = frm_set_nar_predef_poruke_Description

            UltraButton_UPIS.Text = str_Btn_UNOS
            UltraButton_IZMJENA.Text = str_Btn_IZMJENA
            UltraButton_BRISI.Text = str_Btn_BRISI
            UltraButton_INDEX.Text = str_Btn_INDEX

            lab_F_options_1.Text = frm_set_nar_predef_poruke_Foptions_1
            lab_F_options_2.Text = frm_set_nar_predef_poruke_Foptions_2

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100003" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' DefaultView is the table's own view, so every edit made through the grid changes the
    ''' caller's DataTable directly, before any save happens.
    ''' </summary>
    Public Sub SetData(ByRef inObj As cls_settings_dod_narudzba_predefinirane_poruke)
        Try
            'persist DataView
            curDView = inObj.Var_DataTable.DefaultView

            'create sort object
            curDView.Sort = "Nar_Index"

            ' Sorting is set before binding, so the grid shows rows ordered by Nar_Index from the
            ' start, and a row moves whenever its index changes.
            UltraGrid_Main.DataSource = curDView

            'refreshing info about currently numbers of Rows
            UltraGrid_Main.Text = str_PT_BROJ_STAVKI_U_LISTI + " " + CStr(curDView.Count)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100004" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Scans every row for the highest Nar_Index and returns one more, so gaps are never reused:
    ''' with indexes 1, 2 and 5 the result is 6, not 3. An empty view gives 1.
    ''' </summary>
    Public Function GetNextFreeIndex_OverTopMost() As Integer
        Try
            Dim i As Integer
            Dim tmpIndex_MAX As Integer = 0
            Dim tmpIndex_UNK As Integer 'temporary var
            Dim n_rows As Integer = curDView.Count   'number of rows

            If n_rows = 0 Then Return 1

            For i = 0 To n_rows - 1
                ' A row whose index fails conversion is skipped instead of aborting the scan.
                Try
                    tmpIndex_UNK = mod_convert_data_DB_To_APP_Get_INTEGER(curDView.Item(i).Item("Nar_Index"))
                    If tmpIndex_MAX < tmpIndex_UNK Then tmpIndex_MAX = tmpIndex_UNK
                Catch ex As Exception

                End Try
            Next i

            Return tmpIndex_MAX + 1
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100005" + vbNewLine + ex.ToString)
            ' Any other failure, for example an unbound view, is logged and 1 is returned.
            Return 1
        End Try
    End Function

    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'Display Fonts and Background Colors
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_INDEX)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_UPIS)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_IZMJENA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_BRISI)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            ' For the PC program type the grid fills the form, all buttons are hidden and the
            ' F-key hint labels are shown; for every other type the buttons are shown and the
            ' labels hidden.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_INDEX.Visible = False
                Me.UltraButton_UPIS.Visible = False
                Me.UltraButton_IZMJENA.Visible = False
                Me.UltraButton_BRISI.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                Me.UltraButton_INDEX.Visible = True
                Me.UltraButton_UPIS.Visible = True
                Me.UltraButton_IZMJENA.Visible = True
                Me.UltraButton_BRISI.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100006" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selects the active row so the highlighted row is always the one the StartOption
            ' routines act on through ActiveRow.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100007" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' All columns are first hidden and locked by the helper; only the two columns
            ' configured below are set up for display.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 1
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 1
            UltraGrid_Main.DisplayLayout.Override.WrapHeaderText = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
            UltraGrid_Main.DisplayLayout.Override.RowSizingAutoMaxLines = 1
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Nar_Index").CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Nar_Poruka").CellMultiLine = Infragistics.Win.DefaultableBoolean.True

            ' The column names must match the bound table; if a step throws, the rest of the
            ' layout is skipped and the error is logged.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Nar_Index", str_GridHeader_INDEX, "", 30, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Nar_Poruka", str_GridHeader_PREDEFINIRANA_PORUKA, "", 200, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Nar_Index").CellAppearance.FontData.SizeInPoints = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Nar_Index").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Nar_Poruka").CellAppearance.FontData.SizeInPoints = 13
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Nar_Poruka").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100008" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_down.Click,
UltraButton_page_up.Click
        Try
            Dim tmp_Btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The helper picks the direction from the button's Name, so renaming a navigation
            ' button in the designer changes what it does.
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tmp_Btn.Name)


        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100009" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_INDEX.Click, UltraButton_UPIS.Click, UltraButton_IZMJENA.Click,
        UltraButton_BRISI.Click, UltraButton_Cancel.Click
        Try
            Dim tmp_Btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            'OPTION_____________________________________________________________________
            Select Case tmp_Btn.Name
                Case "UltraButton_INDEX"
                    Call StartOption_INDEX()

                Case "UltraButton_UPIS"
                    Call StartOption_UNOS()

                Case "UltraButton_IZMJENA"
                    Call StartOption_IZMJENA()

                Case "UltraButton_BRISI"
                    Call StartOption_BRISANJE()
                Case "UltraButton_Cancel"

                    ' The form closes with Cancel, but FormClosing still saves any changes made so
                    ' far if the dirty flag is set.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100010" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user renumber the active row; the sort then moves it to its new place, so the row
    ''' is found again afterwards by its text and new index.
    ''' </summary>
    Public Sub StartOption_INDEX()
        Try

            Dim tmpRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            ' The local named like the class holds only a timed message box.
            Dim frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE As frm_Pub_MESSAGEBOX_TIMER

            Dim stringSEARCH As String

            Dim intValueOld As Integer
            Dim intValueNew As Integer

            ' Without an active row a timed error message is shown and nothing changes.
            If UltraGrid_Main.ActiveRow Is Nothing Then
                '_____________________UPOZORENJE -> NIJE ODABRAN OBJEKT
                frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE = New frm_Pub_MESSAGEBOX_TIMER(str_AKCIJA_ZAUSTAVLJENA_NIJE_ODABRANA_STAVKA_U_LISTI, Enum_MessageBox.MSG_ERROR)
                Call frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE.ShowDialog()
                Exit Sub
            End If


            tmpRow = UltraGrid_Main.ActiveRow

            'datagrid Index
            stringSEARCH = mod_convert_data_DB_To_APP_Get_TEXT(tmpRow.Cells("Nar_Poruka").Value)
            intValueOld = mod_convert_data_DB_To_APP_Get_INTEGER(tmpRow.Cells("Nar_Index").Value)


            '_____________________IZMJENA -> INDEX _________________________
            intValueNew = mod_Input_INSERT_INTEGER(intValueOld, frm_set_nar_predef_poruke_keyboard_Msg_IZMJENA_INDEX, False)

            'OPTION_____________________________________________________________________
            If intValueNew = var_Enum_KEYBOARD_NR_CANCELED Then Exit Sub

            'SET VALUES
            If intValueNew < 1 Then
                intValueNew = 1
            ElseIf intValueNew > 999 Then
                intValueNew = 999
            End If
            '===================================
            tmpRow.Cells("Nar_Index").Value = intValueNew
            ' UpdateData commits the cell edit to the DataView so the sort repositions the row
            ' before the search below looks for it.
            UltraGrid_Main.UpdateData()
            is_Form_Ditry = True

            '================================================================================================================
            '================================================================================================================
            'VRACANJE FOKUSA na promjenjeni red
            Call mod_ultra_grid_SelectRow_By2ColumnValues(UltraGrid_Main, "Nar_Poruka", stringSEARCH, "Nar_Index", CStr(intValueNew))


        Catch ex As Exception
            ' The error path logs with the code, shows a message derived from the exception text,
            ' then logs the bare exception again.
            Call mod_log_ErrorFileWrite("7689100011" + vbNewLine + ex.ToString)

            Dim str_Err_Desc As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Err_Desc, Enum_MessageBox.MSG_ERROR)
            Call frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE.ShowDialog()

            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a message at the end of the numbering: an empty text prompt, then a new row with the
    ''' next index above the current maximum.
    ''' </summary>
    Public Sub StartOption_UNOS()
        Try
            Dim str_txt_Value_Proposal As String

            str_txt_Value_Proposal = mod_Input_INSERT_TEXT("", 50, frm_set_nar_predef_poruke_keyboard_Msg_UNOS_PORUKE)
            ' Cancelling the prompt leaves the view untouched, because the row is only created
            ' after valid input.
            If str_txt_Value_Proposal = str_SYS_KEYBOARD_CANCELED Then Exit Sub

            ' AddNew puts a pending row into the view before the next index is computed, so the
            ' scan also sees this row's still-empty index and either converts it with the helper
            ' or skips it.
            Dim tmpRowView As DataRowView = curDView.AddNew
            Dim tmpIndex As Integer = GetNextFreeIndex_OverTopMost()

            tmpRowView.Item("Nar_Index") = tmpIndex
            tmpRowView.Item("Nar_Poruka") = str_txt_Value_Proposal

            ' EndEdit commits the pending row into the table, where the sort places it; for
            ' example, with indexes 1, 2 and 5 the new row gets 6 and appears last.
            tmpRowView.EndEdit()

            'refreshing info about currently numbers of Rows
            UltraGrid_Main.Text = str_PT_BROJ_STAVKI_U_LISTI + " " + CStr(curDView.Count)

            '================================================================================================================
            '================================================================================================================
            'VRACANJE FOKUSA na promjenjeni red
            Call mod_ultra_grid_SelectRow_By2ColumnValues(UltraGrid_Main, "Nar_Poruka", str_txt_Value_Proposal, "Nar_Index", CStr(tmpIndex))

            'setting dirty flag
            is_Form_Ditry = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100012" + vbNewLine + ex.ToString)

            Dim str_Err_Desc As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmOOBE As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Err_Desc, Enum_MessageBox.MSG_ERROR)
            Call frmOOBE.ShowDialog()

            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Changes only the text of the active row; its index stays the same, so the row is found again
    ''' by the new text and the old index.
    ''' </summary>
    Public Sub StartOption_IZMJENA()
        Try
            Dim tmpRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE As frm_Pub_MESSAGEBOX_TIMER
            Dim stringNew As String
            Dim stringOld As String

            Dim intValueOld As Integer

            If UltraGrid_Main.ActiveRow Is Nothing Then
                '_____________________UPOZORENJE -> Nije odabran objekt !!!
                frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE = New frm_Pub_MESSAGEBOX_TIMER(str_AKCIJA_ZAUSTAVLJENA_NIJE_ODABRANA_STAVKA_U_LISTI, Enum_MessageBox.MSG_ERROR)
                Call frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE.ShowDialog()
                Exit Sub
            End If

            tmpRow = UltraGrid_Main.ActiveRow

            stringOld = mod_convert_data_DB_To_APP_Get_TEXT(tmpRow.Cells("Nar_Poruka").Value)
            intValueOld = mod_convert_data_DB_To_APP_Get_INTEGER(tmpRow.Cells("Nar_Index").Value)

            stringNew = mod_Input_INSERT_TEXT(stringOld, 50, frm_set_nar_predef_poruke_keyboard_Msg_IZMJENA_PORUKE)
            ' On cancel the row keeps its old text and the dirty flag is not raised.
            If stringNew = str_SYS_KEYBOARD_CANCELED Then Exit Sub

            'SET VALUES
            tmpRow.Cells("Nar_Poruka").Value = stringNew

            ' Commits the edited cell to the DataView before the row is searched for by its new
            ' text.
            UltraGrid_Main.UpdateData()

            'VRACANJE FOKUSA na promjenjeni red
            Call mod_ultra_grid_SelectRow_By2ColumnValues(UltraGrid_Main, "Nar_Poruka", stringNew, "Nar_Index", CStr(intValueOld))

            is_Form_Ditry = True

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100013" + vbNewLine + ex.ToString)

            Dim str_Err_Desc As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmOOBE As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Err_Desc, Enum_MessageBox.MSG_ERROR)
            Call frmOOBE.ShowDialog()

            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_BRISANJE()
        Try
            ' Unlike the other options, a missing active row exits silently without a warning.
            If UltraGrid_Main.ActiveRow Is Nothing Then Exit Sub

            Dim frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_PT_BRISANJE_ODABRANE_STAVKE_QUESTION, Enum_MessageBox.MSG_QUESTION)
            Call frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE.ShowDialog()
            ' Repaints the form after the question dialog closes, before the delete runs.
            Me.Refresh()
            Application.DoEvents()
            If frm_Service_Pod_Dod_NARUDZBA_PREDEFINIRANE_PORUKE.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The position is saved before deleting so selection can move to the row that
                ' takes the deleted row's place.
                Dim tmpIndex As Integer = UltraGrid_Main.ActiveRow.Index

                'DELETING
                UltraGrid_Main.ActiveRow.Delete(False)

                'background work
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, tmpIndex)
                'refreshing info about currently numbers of Rows
                UltraGrid_Main.Text = str_PT_BROJ_STAVKI_U_LISTI + " " + CStr(curDView.Count)

                'background work
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, tmpIndex)

                ' The flag is raised only when the user confirmed; declining leaves both the data
                ' and the flag unchanged.
                is_Form_Ditry = True
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("7689100014" + vbNewLine + ex.ToString)

            Dim str_Err_Desc As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim frmOOBE As frm_Pub_MESSAGEBOX = New frm_Pub_MESSAGEBOX(str_Err_Desc, Enum_MessageBox.MSG_ERROR)
            Call frmOOBE.ShowDialog()

            Call mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub
End Class
