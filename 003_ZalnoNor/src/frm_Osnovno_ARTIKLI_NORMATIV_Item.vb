' Shows and edits the list of raw-material lines for one article, then writes them back to the
' database. A caller passes the article object to DisplayData, which binds its table to the grid.
' Function keys and on-screen buttons both route to the same StartOption_ procedures: adding a raw
' material, copying lines from another article, deleting a line, changing a quantity, printing,
' saving and cancelling. Edits land in the bound DataTable and raise var_GridDirty. On save, a
' dirty flag deletes every stored line for the article and inserts one row per grid row; a clean
' flag closes without writing.
#Region "IMPORTS"

Imports System.Data.SqlClient

#End Region

''' <summary>
''' The caller reads the result from DialogResult: OK means the lines were rewritten in the
''' database, Cancel means nothing was written. DisplayData must run before any option that touches
''' CurObj.
''' </summary>
Public Class frm_Osnovno_ARTIKLI_NORMATIV_Item

#Region "VARIABLES"

    ''' <summary>
    ''' Set only by DisplayData. The grid, the add and copy options and all print paths use this one
    ''' object, so they all see the same table, including edits not yet saved.
    ''' </summary>
    Public CurObj As cls_osn_ARTIKAL_Normativ
    ''' <summary>
    ''' Stays False until the Load event. Until then CellValueChanged returns before its dirty
    ''' tracking, so value changes raised before the form loads are not counted as edits.
    ''' </summary>
    Public var_StartWatch_GridDirty As Boolean = False
    ''' <summary>
    ''' Set by any add, copy, delete, quantity edit or accepted cell change. StartOption_ExitAndSave
    ''' writes to the database only when it is True. StartOption_ExitWithoutSave asks for
    ''' confirmation only when it is True. Nothing in this form sets it back to False.
    ''' </summary>
    Public var_GridDirty As Boolean = False

#End Region

#Region "START FORM"

    ''' <summary>
    ''' Skin styling runs before the language strings. If either step throws, the error is logged
    ''' under its own code and construction still finishes, so the form can open partly styled.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
            Display_GUI()
            SetAllStaticStrings()
        Catch ex As Exception
            mod_log_ErrorFileWrite("4500000" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once when the form first loads. From then on, grid cell changes count toward the dirty
    ''' flag.
    ''' </summary>
    Private Sub frm_admin_articles_normativ_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            var_StartWatch_GridDirty = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("4500001" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "KEY PRESS EVENTS"

    ''' <summary>
    ''' Maps function keys to the same procedures the touch buttons call, so both PC and touch
    ''' layouts share one code path. F9 saves and Escape cancels. F10 and F11 open shared calculator
    ''' and calendar dialog instances.
    ''' </summary>
    Private Sub frm_admin_articles_normativ_KeyDown(sender As Object, e As Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    StartOption_LoadFromArticle()
                Case Keys.F5
                    StartOption_Sirovina()
                Case Keys.F7
                    StartOption_TISAK()
                Case Keys.F8
                    StartOption_Brisi_stavku()
                Case Keys.F9
                    StartOption_ExitAndSave()
                Case Keys.Escape
                    StartOption_ExitWithoutSave()
                Case Keys.F10
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.F3

                Case Keys.F4

                Case Keys.F6

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500003" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Filters typed characters. Control keys such as Backspace and Enter always pass. Any other
    ''' key that is neither a digit nor a comma gets Handled = True, so it never reaches the focused
    ''' control. For example, "5" and "," pass, while "." and "a" are dropped.
    ''' </summary>
    Private Sub frm_admin_articles_normativ_KeyPress(sender As Object, e As Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        Try
            ' Allow only numbers, control and comma key.
            If Char.IsControl(e.KeyChar) Then
                Exit Sub
            End If
            If Not Char.IsNumber(e.KeyChar) And e.KeyChar <> "," Then
                e.Handled = True
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500004" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "DISPLAY DATA"

    ''' <summary>
    ''' Binds the article's DataTable itself as the grid source. Grid edits, added rows and removed
    ''' rows therefore change CurObj.Article_Normativ_DTable directly. Column formatting has to run
    ''' after binding, because the columns it addresses by name exist only once the source is set.
    ''' </summary>
    Public Sub DisplayData(ByVal inObj As cls_osn_ARTIKAL_Normativ)
        Try
            CurObj = inObj
            Me.lbl_articleName.Text = CurObj.Article_Name
            Me.DataGridView_Normativ.DataSource = CurObj.Article_Normativ_DTable
            SetDataGridViewAppereance()
        Catch ex As Exception
            Dim LocString As String = "4500005 " & vbNewLine
            LocString &= mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim LocMessage As New frm_Pub_MESSAGEBOX(LocString, Enum_MessageBox.MSG_ERROR)
            LocMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Addresses every column by name. If the bound table lacks any of the six names, the exception
    ''' is logged and the remaining formatting is skipped.
    ''' </summary>
    Public Sub SetDataGridViewAppereance()
        Try
            Me.DataGridView_Normativ.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill

            Me.DataGridView_Normativ.Columns("si_ime").Width = 190
            Me.DataGridView_Normativ.Columns("no_kolicina").Width = 70

            Me.DataGridView_Normativ.Columns("si_ime").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            Me.DataGridView_Normativ.Columns("no_kolicina").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DataGridView_Normativ.Columns("si_jmj").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Turning off header sorting keeps grid order equal to table order. The add and copy
            ' options rely on this when they select the last grid row as the one just added.
            Me.DataGridView_Normativ.Columns("no_id_pk").SortMode = DataGridViewColumnSortMode.NotSortable
            Me.DataGridView_Normativ.Columns("no_article_id_fk").SortMode = DataGridViewColumnSortMode.NotSortable
            Me.DataGridView_Normativ.Columns("no_sirovina_id_fk").SortMode = DataGridViewColumnSortMode.NotSortable
            Me.DataGridView_Normativ.Columns("si_ime").SortMode = DataGridViewColumnSortMode.NotSortable
            Me.DataGridView_Normativ.Columns("no_kolicina").SortMode = DataGridViewColumnSortMode.NotSortable
            Me.DataGridView_Normativ.Columns("si_jmj").SortMode = DataGridViewColumnSortMode.NotSortable

            Me.DataGridView_Normativ.Columns("si_ime").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            Me.DataGridView_Normativ.Columns("no_kolicina").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Me.DataGridView_Normativ.Columns("si_jmj").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            ' Shows quantities with four decimals, so 0.5 displays as 0.5000, using the current
            ' culture's decimal separator.
            Me.DataGridView_Normativ.Columns("no_kolicina").DefaultCellStyle.Format = "N4"

            Me.DataGridView_Normativ.Columns("no_id_pk").ReadOnly = True
            Me.DataGridView_Normativ.Columns("no_article_id_fk").ReadOnly = True
            Me.DataGridView_Normativ.Columns("no_sirovina_id_fk").ReadOnly = True
            Me.DataGridView_Normativ.Columns("si_ime").ReadOnly = True
            ' The quantity is the only column users can edit in the grid; the name and unit come
            ' from the chosen raw material.
            Me.DataGridView_Normativ.Columns("no_kolicina").ReadOnly = False
            Me.DataGridView_Normativ.Columns("si_jmj").ReadOnly = True

            ' The ID columns are hidden but stay in each row, so the save loop can still read
            ' no_sirovina_id_fk from the grid.
            Me.DataGridView_Normativ.Columns("no_id_pk").Visible = False
            Me.DataGridView_Normativ.Columns("no_article_id_fk").Visible = False
            Me.DataGridView_Normativ.Columns("no_sirovina_id_fk").Visible = False

            Me.DataGridView_Normativ.Columns("si_ime").HeaderText = str_GridHeader_NAZIV_SIROVINE
            Me.DataGridView_Normativ.Columns("no_kolicina").HeaderText = str_GridHeader_KOLICINA
            Me.DataGridView_Normativ.Columns("si_jmj").HeaderText = str_GridHeader_JMJ
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500006" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "LANGUAGE"

    ''' <summary>
    ''' Puts the current language's texts on the caption, labels and buttons. Only the five action
    ''' buttons named below get text here.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frmArticlesNormativ_Caption

            Me.lbl_stat1.Text = str_frmArticlesNormativ_LblStat1

            Me.UltraButton_UnosSirovine.Text = str_Btn_UNOS_SIROVINE
            Me.UltraButton_BrisiSirovinu.Text = str_Btn_BRISANJE_SIROVINE
            Me.UltraButton_IzmjenaKolicine.Text = str_Btn_IZMJENA_KOLICINE
            Me.UltraButton_CopyFromArticle.Text = str_Btn_LOAD_FROM_ARTICLE

            Me.UltraButton_Tisak.Text = str_Btn_ISPIS

            Me.lab_F_options_1.Text = str_frmArticlesNormativ_F_options_1
            Me.lab_F_options_2.Text = str_frmArticlesNormativ_F_options_2
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500007" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "FORM DISPLAY GUI"

    ''' <summary>
    ''' Applies the skin colours and styles, then picks the layout from the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_articleName)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            SET_GUI_FORMS_DATAGRIDVIEW(Me.DataGridView_Normativ)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Tisak)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_CopyFromArticle)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_UnosSirovine)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_BrisiSirovinu)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_IzmjenaKolicine)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            ' PC layout: the grid fills the form and all touch buttons are hidden. The F-key hint
            ' labels are shown instead, since the keyboard is the input there.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                DataGridView_Normativ.Dock = DockStyle.Fill

                Me.UltraButton_Tisak.Visible = False
                Me.UltraButton_CopyFromArticle.Visible = False
                Me.UltraButton_UnosSirovine.Visible = False
                Me.UltraButton_BrisiSirovinu.Visible = False
                Me.UltraButton_IzmjenaKolicine.Visible = False
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else

                ' Every non-PC program type gets the touch layout: all buttons are shown and the
                ' F-key hint labels are hidden.
                Me.UltraButton_Tisak.Visible = True
                Me.UltraButton_CopyFromArticle.Visible = True
                Me.UltraButton_UnosSirovine.Visible = True
                Me.UltraButton_BrisiSirovinu.Visible = True
                Me.UltraButton_IzmjenaKolicine.Visible = True
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("4500008" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "BUTTONS"

    ''' <summary>
    ''' Each button handler only calls the matching StartOption_ procedure and logs under its own
    ''' code. Behaviour therefore lives in one place for both buttons and keys.
    ''' </summary>
    Private Sub UltraButton_CopyFromArticle_Click(sender As Object, e As EventArgs) Handles UltraButton_CopyFromArticle.Click
        Try
            StartOption_LoadFromArticle()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4574510" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_UnosSirovine_Click(sender As Object, e As EventArgs) Handles UltraButton_UnosSirovine.Click
        Try
            StartOption_Sirovina()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500010" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_BrisiSirovinu_Click(sender As Object, e As EventArgs) Handles UltraButton_BrisiSirovinu.Click
        Try
            StartOption_Brisi_stavku()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500011" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_IzmjenaKolicine_Click(sender As Object, e As EventArgs) Handles UltraButton_IzmjenaKolicine.Click
        Try
            StartOption_IzmjenaKolicine()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500012" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        Try
            StartOption_ExitAndSave()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500013" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            StartOption_ExitWithoutSave()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500014" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Sub UltraButton_Tisak_Click(sender As Object, e As EventArgs) Handles UltraButton_Tisak.Click
        Try
            StartOption_TISAK()
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("45334021" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Calls Keyboard_SimulateClick with "Arrow_up" seven times, so one press equals seven presses
    ''' of the single up button. Page down mirrors this with "Arrow_down".
    ''' </summary>
    Private Sub UltraButton_page_up_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click
        Try
            Keyboard_SimulateClick("Arrow_up")
            Keyboard_SimulateClick("Arrow_up")
            Keyboard_SimulateClick("Arrow_up")
            Keyboard_SimulateClick("Arrow_up")
            Keyboard_SimulateClick("Arrow_up")
            Keyboard_SimulateClick("Arrow_up")
            Keyboard_SimulateClick("Arrow_up")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500024" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_up_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click
        Try
            Keyboard_SimulateClick("Arrow_up")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500025" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_down_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click
        Try
            Keyboard_SimulateClick("Arrow_down")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500026" + vbNewLine + ex.ToString)
        End Try
    End Sub

    Private Sub UltraButton_page_down_Click(sender As Object, e As EventArgs) Handles UltraButton_page_down.Click
        Try
            Keyboard_SimulateClick("Arrow_down")
            Keyboard_SimulateClick("Arrow_down")
            Keyboard_SimulateClick("Arrow_down")
            Keyboard_SimulateClick("Arrow_down")
            Keyboard_SimulateClick("Arrow_down")
            Keyboard_SimulateClick("Arrow_down")
            Keyboard_SimulateClick("Arrow_down")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500027" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "DATAGRIDVIEW WATCH"

    ''' <summary>
    ''' Validates quantity edits and marks the normative dirty. Writing a cleaned value back raises
    ''' this event again for the same cell. The second pass finds a numeric value and makes no
    ''' further change.
    ''' </summary>
    Private Sub DataGridView_Normativ_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView_Normativ.CellValueChanged
        Try
            'brzi fix
            Me.lab_F_options_1.Select()
            Me.lab_F_options_1.Focus()
            DataGridView_Normativ.Focus()
            DataGridView_Normativ.Select()

            ' Ignores changes raised before Load, so the initial load is not mistaken for an edit.
            If var_StartWatch_GridDirty = False Then
                Exit Sub
            End If

            ' Cleanup and dirty marking happen only for the column at index 5. Changes to any
            ' other column leave var_GridDirty untouched here.
            If e.ColumnIndex = 5 Then
                Try
                    With DataGridView_Normativ.Rows(e.RowIndex)
                        ' A missing, empty or non-numeric quantity is replaced with 0. For
                        ' example, "" becomes 0 and "abc" becomes 0, while "2,5" is left as
                        ' entered if IsNumeric accepts it in the current culture.
                        If .Cells("no_kolicina").Value Is Nothing Then
                            .Cells("no_kolicina").Value = 0
                        ElseIf .Cells("no_kolicina").Value.ToString = "" Then
                            .Cells("no_kolicina").Value = 0
                        ElseIf IsNumeric(.Cells("no_kolicina").Value) = False Then
                            .Cells("no_kolicina").Value = 0
                        End If
                    End With
                    var_GridDirty = True
                Catch excpt_cell As Exception
                    ' If the cleanup itself throws, the change still counts as an edit, so the
                    ' user is asked before discarding it.
                    var_GridDirty = True
                End Try
            End If
        Catch ex As Exception
            Dim LocString As String = "4500015 " & vbNewLine
            LocString &= mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim LocMessage As New frm_Pub_MESSAGEBOX(LocString, Enum_MessageBox.MSG_ERROR)
            LocMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Handling DataError stops the grid's default error dialog. It then sends "Esc" through
    ''' Keyboard_SimulateClick, and no message is shown to the user.
    ''' </summary>
    Private Sub DataGridView_Normativ_DataError(sender As Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles DataGridView_Normativ.DataError
        Try
            Keyboard_SimulateClick("Esc")
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500016" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region

#Region "START OPTIONS"

    ''' <summary>
    ''' Selection lists loaded lazily on first use and then kept for the life of the form. Opening
    ''' the picker again reuses them without a new database query.
    ''' </summary>
    Dim Sirovine_LIST As cls_osn_SIROVINA_List
    Dim Artikli_LIST As cls_osn_ARTIKAL_List

    ''' <summary>
    ''' Appends, and never replaces, all normative lines of another chosen article to the current
    ''' table. Cancelling the picker changes nothing.
    ''' </summary>
    Sub StartOption_LoadFromArticle()
        Try
            If Artikli_LIST Is Nothing Then
                Artikli_LIST = New cls_osn_ARTIKAL_List
                Artikli_LIST.Query_IS_ACTIVE = 1
                ' The list object built here carries the filter. The database call returns the
                ' filled list, which replaces the local reference and is then cached.
                Artikli_LIST = var_DatabaseObject.DBase_Get_ARTIKLI_LISTA(Artikli_LIST)
            End If
            Dim LocSelect As New frm_Pub_LIST_SELECT_MEDIUM
            LocSelect.enum_FormSelectMedData = Enum_SelectListMedium.ARTIKLI
            LocSelect.SetData(Artikli_LIST.Lista_DView)
            LocSelect.ShowDialog()
            'this fixes the 'flash' effect of the list select form and focus to previous form
            Me.Refresh()
            Application.DoEvents()
            If LocSelect.DialogResult = Windows.Forms.DialogResult.OK Then
                'GET SELECTED DATA
                Dim LocArticleID_FROM As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(LocSelect.sel_Row.Cells("ar_id_pk").Value)
                Dim LocArticleNAME_FROM As String = mod_convert_data_DB_To_APP_Get_TEXT(LocSelect.sel_Row.Cells("ar_naziv").Value)

                'GET THEIR NORMATIVE
                Dim LocItemNormativDT As DataTable = var_DatabaseObject.DBase_Get_NORMATIVI_LISTA(LocArticleID_FROM)

                'CHECK IF EMPTY
                If LocItemNormativDT.Rows.Count = 0 Then
                    ' If the chosen article has no lines, a timed error message appears and
                    ' nothing is added or marked dirty.
                    Dim LocMessage As New frm_Pub_MESSAGEBOX_TIMER(str_frmArticlesNormativ_Msg_EmptyArticleCopy, Enum_MessageBox.MSG_ERROR)
                    LocMessage.ShowDialog()
                    Exit Sub
                End If

                Dim count_int As Integer

                Dim count_int_max As Integer = LocItemNormativDT.Rows.Count
                ' Each source line becomes a new row with the same raw material, name, quantity
                ' and unit. For example, copying an article with three lines onto one with two
                ' leaves five rows.
                For count_int = 0 To count_int_max - 1
                    Dim LocNewRow As DataRow = CurObj.Article_Normativ_DTable.NewRow
                    ' -1 marks a row not yet stored. It is harmless because saving inserts from
                    ' the raw-material ID and quantity only, under CurObj.Article_ID.
                    LocNewRow.Item("no_id_pk") = -1
                    LocNewRow.Item("no_article_id_fk") = LocItemNormativDT.Rows(count_int).Item("no_article_id_fk")
                    LocNewRow.Item("no_sirovina_id_fk") = LocItemNormativDT.Rows(count_int).Item("no_sirovina_id_fk")
                    LocNewRow.Item("si_ime") = LocItemNormativDT.Rows(count_int).Item("si_ime")
                    LocNewRow.Item("no_kolicina") = LocItemNormativDT.Rows(count_int).Item("no_kolicina")
                    LocNewRow.Item("si_jmj") = LocItemNormativDT.Rows(count_int).Item("si_jmj")
                    CurObj.Article_Normativ_DTable.Rows.Add(LocNewRow)
                    'Reset Selection to Last Row
                    Me.DataGridView_Normativ.Rows(Me.DataGridView_Normativ.Rows.Count - 1).Cells("si_ime").Selected = True
                    ' Set inside the loop, so even a copy that stops partway through counts as a
                    ' change.
                    var_GridDirty = True
                Next
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("45823217" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Adds one raw material, picked from an editable list of active items, as a new line with
    ''' quantity 0.
    ''' </summary>
    Sub StartOption_Sirovina()
        Try
            'brzi fix
            Me.lab_F_options_1.Select()
            Me.lab_F_options_1.Focus()
            DataGridView_Normativ.Focus()
            DataGridView_Normativ.Select()

            Application.DoEvents()
            If Sirovine_LIST Is Nothing Then
                Sirovine_LIST = New cls_osn_SIROVINA_List
                Sirovine_LIST.Query_IS_ACTIVE = 1
                ' Together with Query_IS_ACTIVE = 1, this narrows the cached list. The list is
                ' built once, so these filters apply only to the first load.
                Sirovine_LIST.Query_ONLY_ROBA = True
                Sirovine_LIST = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(Sirovine_LIST)
            End If

            Dim LocSelect As New frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
            LocSelect.enum_FormSelectMediumEditData = Enum_SelectListMediumEdit.SIROVINE
            LocSelect.SetData(Sirovine_LIST.Lista_DView)
            LocSelect.ShowDialog()
            If LocSelect.DialogResult = Windows.Forms.DialogResult.OK Then
                'ADD ROW INTO LIST

                Dim LocSiID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(LocSelect.sel_Row.Cells("si_id_pk").Value)
                Dim LocItemName As String = mod_convert_data_DB_To_APP_Get_TEXT(LocSelect.sel_Row.Cells("si_ime").Value)
                Dim LocItemJMJ As String = mod_convert_data_DB_To_APP_Get_TEXT(LocSelect.sel_Row.Cells("si_jmj").Value)

                ' The new row takes the current article's ID and the picked raw material's ID,
                ' name and unit. The quantity starts at 0 until the user enters it.
                Dim LocNewRow As DataRow = CurObj.Article_Normativ_DTable.NewRow()
                LocNewRow.Item("no_id_pk") = -1
                LocNewRow.Item("no_article_id_fk") = CurObj.Article_ID
                LocNewRow.Item("no_sirovina_id_fk") = LocSiID
                LocNewRow.Item("si_ime") = LocItemName
                LocNewRow.Item("no_kolicina") = 0
                LocNewRow.Item("si_jmj") = LocItemJMJ
                CurObj.Article_Normativ_DTable.Rows.Add(LocNewRow)

                'Reset Selection to Last Row
                Me.DataGridView_Normativ.Rows(Me.DataGridView_Normativ.Rows.Count - 1).Cells("no_kolicina").Selected = True

                ' The row is added and the quantity cell is selected, so the next quantity edit
                ' applies to the new line.
                var_GridDirty = True
            End If
            Me.Refresh()
        Catch ex As Exception
            Me.Refresh()
            Dim LocString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim LocMessage As New frm_Pub_MESSAGEBOX(LocString, Enum_MessageBox.MSG_ERROR)
            LocMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500017" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the row holding the first selected cell from the grid and the bound table, then
    ''' re-selects a nearby row.
    ''' </summary>
    Sub StartOption_Brisi_stavku()
        Try

            'brzi fix
            Me.lab_F_options_1.Select()
            Me.lab_F_options_1.Focus()
            DataGridView_Normativ.Focus()
            DataGridView_Normativ.Select()

            Application.DoEvents()
            ' On an empty grid, nothing happens and the dirty flag is not set.
            If Me.DataGridView_Normativ.Rows.Count = 0 Then Exit Sub

            var_GridDirty = True
            ' The position and count are taken before removal, because removing the row shifts
            ' every later index down by one.
            Dim LocCurrentRow As Integer = DataGridView_Normativ.SelectedCells(0).RowIndex
            Dim LocCountRow As Integer = DataGridView_Normativ.RowCount
            Me.DataGridView_Normativ.Rows.Remove(Me.DataGridView_Normativ.Rows(Me.DataGridView_Normativ.SelectedCells(0).RowIndex))
            If Me.DataGridView_Normativ.Rows.Count = 0 Then
                Exit Sub
            End If
            ' Deleting the last row selects the new last row. For example, with 5 rows and index 4
            ' removed, 5 = 4 + 1, so row 3 is selected. Otherwise, if nothing is selected, the old
            ' index now holds the following row: removing index 2 of 5 selects the former row 3.
            If LocCountRow = LocCurrentRow + 1 Then
                Me.DataGridView_Normativ.Rows(Me.DataGridView_Normativ.Rows.Count - 1).Cells("si_ime").Selected = True
            Else
                If DataGridView_Normativ.RowCount <> 0 Then

                    If DataGridView_Normativ.SelectedCells.Count = 0 Then

                        Me.DataGridView_Normativ.Rows(LocCurrentRow).Cells("si_ime").Selected = True
                    End If
                End If
            End If
        Catch ex As Exception
            Dim LocString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim LocMessage As New frm_Pub_MESSAGEBOX(LocString, Enum_MessageBox.MSG_ERROR)
            LocMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500018" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the shared number keyboard with the selected line's quantity and writes the confirmed
    ''' value back into the grid cell.
    ''' </summary>
    Sub StartOption_IzmjenaKolicine()
        Try

            'brzi fix
            Me.lab_F_options_1.Select()
            Me.lab_F_options_1.Focus()
            DataGridView_Normativ.Focus()
            DataGridView_Normativ.Select()

            Application.DoEvents()
            If Me.DataGridView_Normativ.Rows.Count = 0 Then Exit Sub

            Dim LocRowIndex As Integer = Me.DataGridView_Normativ.SelectedCells(0).RowIndex
            ' Guards against a selected cell with no row index before the grid is read.
            If LocRowIndex = -1 Then Exit Sub

            ' Set before the keyboard opens. Cancelling the keyboard still leaves the normative
            ' dirty, so a later cancel asks for confirmation.
            var_GridDirty = True
            ' The cell value is converted implicitly to Double. A value that cannot convert
            ' throws, and the catch shows the error message.
            Dim LocCurrentKolicina As Double = DataGridView_Normativ.Rows(LocRowIndex).Cells("no_kolicina").Value

            memFrm_Touch_Keyboard_NUMBER.SetData(LocCurrentKolicina, str_frmArticlesNormativ_KeyBoardMsg_CHANGE_KOLICINA, False)
            memFrm_Touch_Keyboard_NUMBER.ShowDialog()
            ' Only an OK result writes the value. The write raises CellValueChanged, which runs
            ' the same numeric cleanup as a typed edit.
            If memFrm_Touch_Keyboard_NUMBER.DialogResult = Windows.Forms.DialogResult.OK Then
                Dim LocNewValue As Double = memFrm_Touch_Keyboard_NUMBER.keyboard_Value
                Me.DataGridView_Normativ.Rows(LocRowIndex).Cells("no_kolicina").Value = LocNewValue
            End If
        Catch ex As Exception
            Dim LocString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim LocMessage As New frm_Pub_MESSAGEBOX(LocString, Enum_MessageBox.MSG_ERROR)
            LocMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500019" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves by replacing all of the article's stored lines with the grid contents, in grid order.
    ''' A clean form closes with Cancel and writes nothing.
    ''' </summary>
    Sub StartOption_ExitAndSave()
        Try

            'brzi fix
            Me.lab_F_options_1.Select()
            Me.lab_F_options_1.Focus()
            DataGridView_Normativ.Focus()
            DataGridView_Normativ.Select()

            Application.DoEvents()
            ' On any exception below, DialogResult is not set, so the form stays open after the
            ' error message. Lines deleted before the failure are not restored by this code.
            If var_GridDirty = True Then
                'DELETE FROM DATABASE
                var_DatabaseObject.DBase_Delete_NORMATIVI_BY_ARTICLE_ID(CurObj.Article_ID)

                'INSERT
                Dim LocSiID As Integer
                Dim LocKolicina As Double
                Dim count_index As Integer
                ' The row count is read once before the loop. Each visible row becomes one insert
                ' under CurObj.Article_ID, so an emptied grid saves as an article with no lines.
                Dim count_max As Integer = DataGridView_Normativ.Rows.Count
                For count_index = 0 To count_max - 1
                    LocSiID = mod_convert_data_DB_To_APP_Get_INTEGER(DataGridView_Normativ.Rows(count_index).Cells("no_sirovina_id_fk").Value)
                    LocKolicina = mod_convert_data_DB_To_APP_Get_INTEGER(DataGridView_Normativ.Rows(count_index).Cells("no_kolicina").Value)
                    var_DatabaseObject.DBase_Insert_NORMATIVI(CurObj.Article_ID, LocSiID, LocKolicina)
                Next
                ' An activity record with the article name is written only after all inserts
                ' succeed.
                mod_activity_INSERT_ACTIVITY(Enum_Info_AKTIVNOST_KONOBARA.ADMIN_NORMATIV_IZMJENA, str_ActLog_IZMJENA_NORMATIVA, str_PT_ARTIKAL & " " & CurObj.Article_Name)
                ' Setting DialogResult on a modal form closes it, and OK tells the caller the data
                ' changed.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            Dim LocString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim LocMessage As New frm_Pub_MESSAGEBOX(LocString, Enum_MessageBox.MSG_ERROR)
            LocMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500020" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without saving. If there are unsaved changes, it first asks the user.
    ''' </summary>
    Sub StartOption_ExitWithoutSave()
        Try

            'brzi fix
            Me.lab_F_options_1.Select()
            Me.lab_F_options_1.Focus()
            DataGridView_Normativ.Focus()
            DataGridView_Normativ.Select()

            Application.DoEvents()
            If var_GridDirty = True Then
                Dim LocSureMsg As frm_Pub_MESSAGEBOX
                LocSureMsg = New frm_Pub_MESSAGEBOX(str_frmArticlesNormativ_MsgBox_AskNotToSave, Enum_MessageBox.MSG_QUESTION)
                LocSureMsg.ShowDialog()
                ' Only confirmation closes the form. Any other answer leaves it open with the
                ' edits intact.
                If LocSureMsg.DialogResult = Windows.Forms.DialogResult.OK Then
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            Dim LocString As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            Dim LocMessage As New frm_Pub_MESSAGEBOX(LocString, Enum_MessageBox.MSG_ERROR)
            LocMessage.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("4500021" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the print target picker with the Excel option disabled, then dispatches on the chosen
    ''' index.
    ''' </summary>
    Sub StartOption_TISAK()
        Try
            Dim LocPrinting As frm_Pub_PRINT_SELECT
            LocPrinting = New frm_Pub_PRINT_SELECT
            LocPrinting.btn_print_excel.Enabled = False
            LocPrinting.ShowDialog()
            Me.Refresh()
            Application.DoEvents()

            ' 1 prints to the POS printer, 2 prints A4, 3 creates a PDF and 5 sends an email. Any
            ' other index, including closing the picker, does nothing.
            Select Case LocPrinting.v_Selected_Index
                Case 1
                    StartOption_PRINT_POS()
                Case 2
                    StartOption_PRINT_A4()
                Case 3
                    StartOption_CREATE_PDF()
                Case 5
                    StartOption_EMAIL_SEND()
            End Select

        Catch ex As Exception
            mod_log_ErrorFileWrite("4500121" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints CurObj as it stands in memory, so unsaved grid edits appear on the printout.
    ''' </summary>
    Public Sub StartOption_PRINT_POS()
        Try
            Dim LocPrint As New frm_Pub_PRINT_POS(varConfig_PRINTER_POS, -1)
            LocPrint.SetPrintObjectAndIndex(CurObj, Enum_PrintIndex.PRINT_OSNOVNO_ARTIKAL_NORMATIV)
            LocPrint.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("4500122" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the same in-memory article object and print index as the POS path, but to the A4
    ''' print form.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try
            Dim LocPrint As New frm_Pub_PRINT_A4
            LocPrint.StartPrint_A4_SetData(CurObj, Enum_PrintIndex.PRINT_OSNOVNO_ARTIKAL_NORMATIV)
            LocPrint.ShowDialog()

        Catch ex As Exception
            mod_log_ErrorFileWrite("4500123" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Creates a PDF of the in-memory normative. The report title is built from configuration
    ''' values and the article name.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try

            ' Joins the trimmed business-premises and device values with "_", then the report
            ' title and article name with spaces. For example, "P1 " and " 2" give "P1_2 "
            ' followed by the title and name.
            Dim ReportTitle As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_ARTIKAL_NORMATIV & " " & CurObj.Article_Name
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_OSNOVNO_ARTIKAL_NORMATIV, ReportTitle, CurObj)

        Catch ex As Exception
            Dim LocMessage As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            LocMessage.ShowDialog()

            mod_log_ErrorFileWrite("4500124" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same title format as the PDF path and hands the article object to the email
    ''' routine.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim ReportTitle As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_ARTIKAL_NORMATIV & " " & CurObj.Article_Name
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_OSNOVNO_ARTIKAL_NORMATIV, ReportTitle, CurObj)

        Catch ex As Exception
            ' Unlike most handlers here, PDF and email failures show the raw exception message
            ' before logging the full exception.
            Dim LocMessage As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            LocMessage.ShowDialog()

            mod_log_ErrorFileWrite("4500126" + vbNewLine + ex.ToString)
        End Try
    End Sub

#End Region


End Class
