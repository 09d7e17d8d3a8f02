''' <summary>
''' Modal multi-select picker that shows one of six kinds of list, chosen by the
''' Enum_MultiSelectList value passed to New, in UltraGrid_Main. The user marks a row by writing
''' "&gt;" into its IsSelected cell. The caller builds the form, hands a DataView to SetData, which
''' sorts it by the mode's name column and clears every mark, may pre-mark rows with
''' PreSelect_Rows_TOUCH_SCREEN_GRUPE, and then shows the form. Enter, cell clicks or the on-screen
''' buttons toggle marks, and F2/F3 mark or clear everything. Typing letters jumps to a matching
''' row, with a background thread holding a one-second window in which keystrokes add up. Continuing
''' copies the marked rows into sel_DTable through the mode's GetSelectedDTable_ function and closes
''' with DialogResult OK, while Escape or Cancel closes without touching sel_DTable.
''' </summary>
Public Class frm_Pub_LIST_SELECT_MULTISELECT

    ''' <summary>
    ''' View handed in by SetData and bound to the grid. RedisplayGridHeaderText reads its Count for
    ''' the total in the caption, so SetData must run before any mark changes or the caption update
    ''' fails into the log.
    ''' </summary>
    Public Var_Current_DView As DataView
    ''' <summary>
    ''' Result for the caller, filled only by Start_Foption_CONTINUE just before the form closes
    ''' with OK. After Escape or Cancel it keeps whatever value it had before.
    ''' </summary>
    Public sel_DTable As DataTable
    ''' <summary>
    ''' Mode fixed in New. It picks the caption, the sort column, the visible columns, the
    ''' type-ahead column and which GetSelectedDTable_ function builds the result, so all of these
    ''' stay consistent only while it does not change.
    ''' </summary>
    Public enum_FormMultiSelectData As Enum_MultiSelectList

    ''' <summary>
    ''' Type-ahead buffer. It is reset to one character when a key arrives outside the hold window,
    ''' and extended by each key that arrives inside it.
    ''' </summary>
    Public var_key_search_text As String
    ''' <summary>
    ''' Length of the type-ahead window in milliseconds, passed to Thread.Sleep by the hold thread.
    ''' With 1000, letters typed within about one second of the first key form one search string.
    ''' </summary>
    Public var_key_search_interval As Integer = 1000
    ''' <summary>
    ''' True while the hold thread sleeps. The background thread writes it and UltraGrid_Main_KeyUp
    ''' reads it on the UI thread to choose between starting a new search string and appending to
    ''' the current one.
    ''' </summary>
    Public var_key_press_text_hold_active As Boolean = False
    ''' <summary>
    ''' Holds the most recent hold thread. A new thread is created for each window, and this
    ''' reference is not used to wait for it or stop it.
    ''' </summary>
    Public Thread_SearchArticleHoldText As Threading.Thread

#Region "Initialize FORM"

    ''' <summary>
    ''' The mode is stored before Display_GUI and SetAllStaticStrings run, because the caption
    ''' switch depends on it. It must also be set before SetData binds the grid, since the
    ''' InitializeLayout handler reads it. A failure here is only logged, which can leave the form
    ''' partly set up.
    ''' </summary>
    Public Sub New(ByVal useIndex As Enum_MultiSelectList)
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            enum_FormMultiSelectData = useIndex
            Display_GUI()
            SetAllStaticStrings()

        Catch ex As Exception
            mod_log_ErrorFileWrite("81232000" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard equivalents of the on-screen buttons, each calling the same routine as the matching
    ''' button. Display_GUI hides those buttons on PC installations, so there this handler is the
    ''' main way to drive the form.
    ''' </summary>
    Private Sub frm_Pub_LIST_SELECT_MULTISELECT_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.Enter
                    Start_Foption_SELECT_UNSELECT()
                Case Keys.F2
                    Start_Foption_SELECT_ALL()
                Case Keys.F3
                    Start_Foption_UNSELECT_ALL()
                Case Keys.F9
                    Start_Foption_CONTINUE()
                Case Keys.F10
                    ' Opens the form held in memFrm_Calculator modally (F11 does the same for the
                    ' calendar form), and key handling here resumes once it closes.
                    memFrm_Calculator.ShowDialog()
                Case Keys.F11
                    memFrm_Calendar.ShowDialog()
                Case Keys.Escape
                    ' Setting DialogResult on a modal form closes it. Because
                    ' Start_Foption_CONTINUE is not called, sel_DTable is left unchanged.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232003" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The window title follows the mode, and any mode not listed keeps the designer's title.
    ''' Button texts and F-key hint texts are the same for every mode.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Select Case enum_FormMultiSelectData
                Case Enum_MultiSelectList.TOUCH_SCREEN_GRUPE
                    Me.Text = str_TouchScrGrupeMulti_Caption
                Case Enum_MultiSelectList.EMAIL_RECIPIENTS
                    Me.Text = str_EmailRecipients_Caption
                Case Enum_MultiSelectList.STOLOVI
                    Me.Text = str_SelStolovi_Caption
                Case Enum_MultiSelectList.ARTIKLI
                    Me.Text = str_SelArtikli_Caption
                Case Enum_MultiSelectList.OTVORENI_RACUNI
                    Me.Text = str_SelOtvoreniRacuni_Caption
                Case Enum_MultiSelectList.SIROVINE
                    Me.Text = str_SelSirovine_Caption
            End Select

            UltraButton_OznaciPonisti.Text = str_Btn_OZNACI_POSNISTI
            UltraButton_OznaciSve.Text = str_Btn_OZNACI_SVE
            UltraButton_PonistiSve.Text = str_Btn_PONISTI_SVE

            lab_F_options_1.Text = str_ListMulti_Foptions_1
            lab_F_options_2.Text = str_ListMulti_Foptions_2

        Catch ex As Exception
            mod_log_ErrorFileWrite("81232004" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the view first and sorts it afterwards, so the grid shows rows in name order for the
    ''' mode. The view must contain that mode's sort column and an IsSelected column, which
    ''' Start_Foption_UNSELECT_ALL writes for every row. Because every mark is cleared here, any
    ''' pre-selection must be applied after this call.
    ''' </summary>
    Public Sub SetData(ByVal in_DView As DataView)
        Try
            Var_Current_DView = in_DView
            ' Binding the data source is what raises the grid's InitializeLayout event, where
            ' columns are hidden and shown for the current mode.
            UltraGrid_Main.DataSource = Var_Current_DView

            Select Case enum_FormMultiSelectData
                Case Enum_MultiSelectList.TOUCH_SCREEN_GRUPE
                    Var_Current_DView.Sort = "gt_name"

                Case Enum_MultiSelectList.EMAIL_RECIPIENTS
                    Var_Current_DView.Sort = "Email_Address"

                Case Enum_MultiSelectList.STOLOVI
                    Var_Current_DView.Sort = "st_name"

                Case Enum_MultiSelectList.ARTIKLI
                    Var_Current_DView.Sort = "ar_naziv"

                Case Enum_MultiSelectList.OTVORENI_RACUNI
                    Var_Current_DView.Sort = "kn_name"

                Case Enum_MultiSelectList.SIROVINE
                    Var_Current_DView.Sort = "si_ime"

            End Select

            ' Every list starts with nothing marked. IsSelected becomes an empty string rather
            ' than DBNull, and the caption is refreshed inside that call.
            Start_Foption_UNSELECT_ALL()
            RedisplayGridHeaderText()
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232005" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the grid caption from two label strings, the row total and the marked count.
    ''' Example: 12 rows in the view with 3 marked gives str_ListMulti_GridCaption_1 &amp; " 12   "
    ''' &amp; str_ListMulti_GridCaption_2 &amp; " 3". Every routine that changes marks calls this
    ''' afterwards.
    ''' </summary>
    Public Sub RedisplayGridHeaderText()
        Try
            Dim i As Integer
            ' Counts over grid rows, while the total in the caption comes from the bound view's
            ' Count.
            Dim counter As Integer = UltraGrid_Main.Rows.Count
            Dim selected_col As Integer = 0

            For i = 0 To counter - 1
                ' DBNull markers count as unmarked and are skipped before the string comparison.
                ' An empty string, or any value other than ">", also counts as unmarked.
                If UltraGrid_Main.Rows(i).Cells("IsSelected").Value IsNot DBNull.Value Then
                    If UltraGrid_Main.Rows(i).Cells("IsSelected").Value = ">" Then selected_col += 1
                End If
            Next

            UltraGrid_Main.Text = str_ListMulti_GridCaption_1 & " " & Var_Current_DView.Count & "   " & str_ListMulti_GridCaption_2 & " " & selected_col
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232007" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin colours and styles to each control, then switches layout by
    ''' installation type. On PC the grid fills the form, all nine buttons are hidden and the F-key
    ''' hint labels are shown; on any other type the buttons are shown for touch use and the hint
    ''' labels are hidden.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            'COLOR SCHEMA
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            'LABELS
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            'GRIDOVI

            'ULTRA GRID
            SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            'DUGMADI
            'ULTRA BUTTONI MISC
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OznaciPonisti)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OznaciSve)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_PonistiSve)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill

                UltraButton_OznaciPonisti.Visible = False
                UltraButton_OznaciSve.Visible = False
                UltraButton_PonistiSve.Visible = False
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True
            Else
                UltraButton_OznaciPonisti.Visible = True
                UltraButton_OznaciSve.Visible = True
                UltraButton_PonistiSve.Visible = True
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232008" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Marks grid rows whose gt_id_pk appears in inDView, meant for the TOUCH_SCREEN_GRUPE mode
    ''' whose grid has that column. It must run after SetData, which clears all marks. Existing
    ''' marks are never cleared here. The caption count is brought up to date by the next routine
    ''' that calls RedisplayGridHeaderText.
    ''' </summary>
    Public Sub PreSelect_Rows_TOUCH_SCREEN_GRUPE(ByVal inDView As DataView)
        Try
            Dim i As Integer, j As Integer, grid_row_id As Integer, grid_id_numb As Integer
            Dim countA As Integer = inDView.Count
            Dim countB As Integer = UltraGrid_Main.Rows.Count

            For i = 0 To countA - 1
                'moram pronjeci u list-u
                grid_id_numb = mod_convert_data_DB_To_APP_Get_INTEGER(inDView(i)("gt_id_pk"))

                ' Scans the grid from the top and stops at the first row with the same id, so the
                ' cost is up to countA × countB cell reads. Ids that are not in the grid are
                ' passed over silently.
                For j = 0 To countB - 1
                    grid_row_id = UltraGrid_Main.Rows(j).Cells("gt_id_pk").Value
                    If grid_id_numb = grid_row_id Then
                        UltraGrid_Main.Rows(j).Cells("IsSelected").Value = ">"
                        Exit For
                    End If
                Next
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("4005409002" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Type-ahead search on key release. Key values 219, 221, 186, 222 and 220 are mapped to the
    ''' letters š, đ, č, ć and ž. Any other key counts only if its KeyData text is one character
    ''' long: A gives "a", while D1 or a combination such as "A, Shift" is longer and is ignored.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyUp(sender As Object, e As KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            Dim SearchCharSTR As String
            Select Case e.KeyValue
                Case 219
                    SearchCharSTR = "š"
                Case 221
                    SearchCharSTR = "đ"
                Case 186
                    SearchCharSTR = "č"
                Case 222
                    SearchCharSTR = "ć"
                Case 220
                    SearchCharSTR = "ž"
                Case Else
                    SearchCharSTR = e.KeyData.ToString.ToLower
                    If SearchCharSTR.Length <> 1 Then
                        Exit Sub
                    End If
            End Select

            'BITI ĆE AKTIVNI TIMER DESET (RESET TIMER), CEKA SE PRVI UNOS 1dS
            If var_key_press_text_hold_active = False Then
                var_key_search_text = SearchCharSTR

                ' A new thread is started for each window. It sets the hold flag itself, so the
                ' flag turns True only once that thread begins running.
                Thread_SearchArticleHoldText = New System.Threading.Thread(AddressOf SearchForArticleKeyPress_HoldText)
                Thread_SearchArticleHoldText.Start()
                'BITI ĆE AKTIVNI TIMER DESET (RESET TIMER), CEKA SE SLJEDEĆI UNOS 1dS
            Else
                var_key_search_text = var_key_search_text & SearchCharSTR
            End If

            ' Searches the same column SetData sorted by. EMAIL_RECIPIENTS and OTVORENI_RACUNI
            ' have no type-ahead, although the buffer and the hold thread were already updated
            ' above.
            Select Case enum_FormMultiSelectData
                Case Enum_MultiSelectList.TOUCH_SCREEN_GRUPE
                    FindAndSelectRowOnGrid("gt_name", var_key_search_text)

                Case Enum_MultiSelectList.EMAIL_RECIPIENTS
                    Exit Sub

                Case Enum_MultiSelectList.STOLOVI
                    FindAndSelectRowOnGrid("st_name", var_key_search_text)

                Case Enum_MultiSelectList.ARTIKLI
                    FindAndSelectRowOnGrid("ar_naziv", var_key_search_text)

                Case Enum_MultiSelectList.OTVORENI_RACUNI
                    Exit Sub

                Case Enum_MultiSelectList.SIROVINE
                    FindAndSelectRowOnGrid("si_ime", var_key_search_text)

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("883019" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the background thread and holds var_key_press_text_hold_active True for
    ''' var_key_search_interval milliseconds. That is the window in which UltraGrid_Main_KeyUp
    ''' appends keys instead of starting over.
    ''' </summary>
    Public Sub SearchForArticleKeyPress_HoldText()
        Try
            var_key_press_text_hold_active = True
            System.Threading.Thread.Sleep(var_key_search_interval)
            var_key_press_text_hold_active = False
        Catch ex As Exception
            mod_log_ErrorFileWrite("883020" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Selects, activates and scrolls to the first grid row whose search_cell text starts with
    ''' search_text, ignoring case. If nothing matches, it retries with shorter prefixes, then with
    ''' single letters earlier in the alphabet, and finally falls back to the first row. search_text
    ''' needs at least one character, which UltraGrid_Main_KeyUp always supplies.
    ''' </summary>
    Public Sub FindAndSelectRowOnGrid(ByVal search_cell As String, ByVal search_text As String)
        Try
            Dim counterIndx As Boolean = False
            Dim counterLetter As Integer
            Dim SearchString As String
            Dim i As Integer

            counterLetter = search_text.Length
            SearchString = search_text.ToLower.Trim
            ' Clears any previous highlight before searching, so only the row chosen below ends up
            ' selected.
            UltraGrid_Main.Selected.Rows.Clear()

            ' Prefix shortening: with "kaf" and no match the loop tries "kaf", "ka" and "k". When
            ' counterLetter drops to 0 the string stays "k" and is tried once more; then
            ' counterLetter becomes -1 and the loop ends.
            While counterIndx = False And counterLetter >= 0
                For i = 0 To UltraGrid_Main.Rows.Count - 1

                    ' The first match in grid order wins. Because SetData sorted the view by this
                    ' column, that is normally the alphabetically first matching name. Cell text
                    ' is lowercased to match the lowercased search string.
                    If UltraGrid_Main.Rows(i).Cells(search_cell).Value.ToString.ToLower.StartsWith(SearchString) = True Then
                        UltraGrid_Main.Selected.Rows.Clear()
                        UltraGrid_Main.Rows(i).Selected = True
                        UltraGrid_Main.Rows(i).Activate()
                        counterIndx = True

                        ' Scrolling the first row scroll region makes sure the matched row is
                        ' visible, not only active.
                        With UltraGrid_Main.DisplayLayout
                            .RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.Rows(i))
                        End With

                        Exit For
                    End If

                Next

                counterLetter -= 1
                If counterLetter > 0 Then
                    SearchString = SearchString.Substring(0, counterLetter)
                End If
            End While

            'AK ga ne nađe ništa u formatu trazenja, idu do PIPA ili do prvog slova
            If counterIndx = False Then
                ' Takes the lowercased first character of the search text and steps one code point
                ' back, so the fallback starts at the letter before the typed one. For "x" it
                ' starts at "w".
                Dim tmpanswer As Char = search_text.Substring(0, 1).ToLower.ToCharArray.GetValue(0)
                tmpanswer = Convert.ToChar(Convert.ToInt64(tmpanswer) - 1)

                'ISPRATI DALJE I TRAZI .... ALI NEKIM KONTROLAMA
                If Convert.ToInt64(tmpanswer) > 200 Then
                    Select Case Convert.ToInt64(tmpanswer)
                        Case 262 'Ć
                            tmpanswer = "c"
                        Case 268 'Č
                            tmpanswer = "c"
                        Case 272 'Đ
                            tmpanswer = "d"
                        Case 352 'Š
                            tmpanswer = "s"
                    End Select
                End If

                ' Tries single starting letters one by one, going downward, until a row matches or
                ' the character drops below lowercase a (97). Example: "x" with no row starting
                ' with w but one with v takes that first v row.
                While (counterIndx = False And Convert.ToInt64(tmpanswer) >= 97)
                    For i = 0 To UltraGrid_Main.Rows.Count - 1
                        If UltraGrid_Main.Rows(i).Cells(search_cell).Value.ToString.ToLower.StartsWith(tmpanswer) = True Then
                            UltraGrid_Main.Selected.Rows.Clear()
                            UltraGrid_Main.Rows(i).Selected = True
                            UltraGrid_Main.Rows(i).Activate()
                            counterIndx = True

                            With UltraGrid_Main.DisplayLayout
                                .RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.Rows(i))
                            End With

                            Exit For
                        End If
                    Next

                    ' Each pass steps one code point lower, and the While condition ends the
                    ' descent once it passes below 97.
                    tmpanswer = Convert.ToChar(Convert.ToInt64(tmpanswer) - 1)
                End While

                'sve do A nije uspjelo naci, stavi prvi u listu
                If counterIndx = False Then
                    ' Last resort selects the first row. On an empty grid Rows(0) raises, and the
                    ' Catch below only logs it.
                    UltraGrid_Main.Selected.Rows.Clear()
                    UltraGrid_Main.Rows(0).Selected = True
                    UltraGrid_Main.Rows(0).Activate()
                    counterIndx = True

                    With UltraGrid_Main.DisplayLayout
                        .RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.Rows(0))
                    End With
                End If
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("883021" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

#Region "GRID & ROS"
    ''' <summary>
    ''' Builds a new table holding the id and name of every marked row, in current grid order. The
    ''' table is created before the Try, so if copying fails part way the caller still gets a table,
    ''' possibly with only some of the rows.
    ''' </summary>
    Public Function GetSelectedDTable_TOUCH_SCREEN_GRUPE() As DataTable
        Dim ret_DTable As DataTable = New DataTable

        Try
            ret_DTable.Columns.Add("gt_id_pk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("gt_name", Type.GetType("System.String"))

            Dim i As Integer
            Dim countA As Integer = UltraGrid_Main.Rows.Count

            For i = 0 To countA - 1
                ' AndAlso keeps the string comparison from running on DBNull markers.
                If UltraGrid_Main.Rows(i).Cells("IsSelected").Value IsNot DBNull.Value AndAlso UltraGrid_Main.Rows(i).Cells("IsSelected").Value = ">" Then
                    ' Rows.Add fills columns by position, so the argument order must follow the
                    ' Columns.Add order above. The same holds in every GetSelectedDTable_
                    ' function.
                    ret_DTable.Rows.Add(UltraGrid_Main.Rows(i).Cells("gt_id_pk").Value, UltraGrid_Main.Rows(i).Cells("gt_name").Value)
                End If
            Next

            Return ret_DTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232006" & ControlChars.NewLine & ex.ToString)
            Return ret_DTable
        End Try
    End Function

    ''' <summary>
    ''' Same pattern for email recipients: SortIndex and address of each marked row, with a table
    ''' returned even if copying fails part way.
    ''' </summary>
    Public Function GetSelectedDTable_EMAIL_RECIPIENTS() As DataTable
        Dim ret_DTable As DataTable = New DataTable

        Try
            ret_DTable.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("Email_Address", Type.GetType("System.String"))

            Dim i As Integer
            Dim countA As Integer = UltraGrid_Main.Rows.Count

            For i = 0 To countA - 1
                If UltraGrid_Main.Rows(i).Cells("IsSelected").Value IsNot DBNull.Value AndAlso UltraGrid_Main.Rows(i).Cells("IsSelected").Value = ">" Then
                    ret_DTable.Rows.Add(UltraGrid_Main.Rows(i).Cells("SortIndex").Value, UltraGrid_Main.Rows(i).Cells("Email_Address").Value)
                End If
            Next

            Return ret_DTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232236" & ControlChars.NewLine & ex.ToString)
            Return ret_DTable
        End Try
    End Function

    ''' <summary>
    ''' Seven columns per marked table row, copied positionally from the grid row. The grid's view
    ''' must contain every named cell, or the first missing one raises and a partial table is
    ''' returned.
    ''' </summary>
    Public Function GetSelectedDTable_STOLOVI() As DataTable
        Dim ret_DTable As DataTable = New DataTable

        Try
            ret_DTable.Columns.Add("st_id_pk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("st_name", Type.GetType("System.String"))
            ret_DTable.Columns.Add("st_description", Type.GetType("System.String"))
            ret_DTable.Columns.Add("ts_id_fk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("st_pos_x", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("st_pos_y", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("st_shape_id", Type.GetType("System.Int32"))

            Dim i As Integer
            Dim countA As Integer = UltraGrid_Main.Rows.Count

            For i = 0 To countA - 1
                If UltraGrid_Main.Rows(i).Cells("IsSelected").Value IsNot DBNull.Value AndAlso UltraGrid_Main.Rows(i).Cells("IsSelected").Value = ">" Then
                    ret_DTable.Rows.Add(UltraGrid_Main.Rows(i).Cells("st_id_pk").Value, UltraGrid_Main.Rows(i).Cells("st_name").Value, UltraGrid_Main.Rows(i).Cells("st_description").Value, UltraGrid_Main.Rows(i).Cells("ts_id_fk").Value, _
                                        UltraGrid_Main.Rows(i).Cells("st_pos_x").Value, UltraGrid_Main.Rows(i).Cells("st_pos_y").Value, UltraGrid_Main.Rows(i).Cells("st_shape_id").Value)
                End If
            Next

            Return ret_DTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232566" & ControlChars.NewLine & ex.ToString)
            Return ret_DTable
        End Try
    End Function

    ''' <summary>
    ''' Seven columns per marked article, including the price as Double and the category name. A
    ''' failure mid-copy returns the rows built so far.
    ''' </summary>
    Public Function GetSelectedDTable_ARTIKLI() As DataTable
        Dim ret_DTable As DataTable = New DataTable

        Try
            ret_DTable.Columns.Add("ar_id_pk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("ar_sifra", Type.GetType("System.String"))
            ret_DTable.Columns.Add("ar_naziv", Type.GetType("System.String"))
            ret_DTable.Columns.Add("ar_jmj", Type.GetType("System.String"))
            ret_DTable.Columns.Add("ar_cijena", Type.GetType("System.Double"))
            ret_DTable.Columns.Add("ar_kategorija_fk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("syak_name", Type.GetType("System.String"))

            Dim i As Integer
            Dim countA As Integer = UltraGrid_Main.Rows.Count

            For i = 0 To countA - 1
                If UltraGrid_Main.Rows(i).Cells("IsSelected").Value IsNot DBNull.Value AndAlso UltraGrid_Main.Rows(i).Cells("IsSelected").Value = ">" Then
                    ret_DTable.Rows.Add(UltraGrid_Main.Rows(i).Cells("ar_id_pk").Value, UltraGrid_Main.Rows(i).Cells("ar_sifra").Value, UltraGrid_Main.Rows(i).Cells("ar_naziv").Value, UltraGrid_Main.Rows(i).Cells("ar_jmj").Value, _
                                        UltraGrid_Main.Rows(i).Cells("ar_cijena").Value, UltraGrid_Main.Rows(i).Cells("ar_kategorija_fk").Value, UltraGrid_Main.Rows(i).Cells("syak_name").Value)
                End If
            Next

            Return ret_DTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232006" & ControlChars.NewLine & ex.ToString)
            Return ret_DTable
        End Try
    End Function

    ''' <summary>
    ''' Ten columns per marked row, combining table, waiter, time, sum and note values taken from
    ''' the grid row by position. A failure mid-copy returns the rows built so far.
    ''' </summary>
    Public Function GetSelectedDTable_OTVORENI_RACUNI() As DataTable
        Dim ret_DTable As DataTable = New DataTable

        Try
            ret_DTable.Columns.Add("ts_id_fk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("st_id_pk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("st_name", Type.GetType("System.String"))
            ret_DTable.Columns.Add("kn_name", Type.GetType("System.String"))
            ret_DTable.Columns.Add("wks_vrijeme", Type.GetType("System.DateTime"))
            ret_DTable.Columns.Add("wks_konobar_id_fk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("wks_stol_id_fk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("suma", Type.GetType("System.Double"))
            ret_DTable.Columns.Add("wks_id_pk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("wks_napomena", Type.GetType("System.String"))

            Dim i As Integer
            Dim countA As Integer = UltraGrid_Main.Rows.Count

            For i = 0 To countA - 1
                If UltraGrid_Main.Rows(i).Cells("IsSelected").Value IsNot DBNull.Value AndAlso UltraGrid_Main.Rows(i).Cells("IsSelected").Value = ">" Then
                    ret_DTable.Rows.Add(UltraGrid_Main.Rows(i).Cells("ts_id_fk").Value, _
                                        UltraGrid_Main.Rows(i).Cells("wks_stol_id_fk").Value, UltraGrid_Main.Rows(i).Cells("st_name").Value, _
                                        UltraGrid_Main.Rows(i).Cells("kn_name").Value, UltraGrid_Main.Rows(i).Cells("wks_vrijeme").Value, _
                                        UltraGrid_Main.Rows(i).Cells("wks_konobar_id_fk").Value, UltraGrid_Main.Rows(i).Cells("wks_stol_id_fk").Value, _
                                        UltraGrid_Main.Rows(i).Cells("suma").Value, UltraGrid_Main.Rows(i).Cells("wks_id_pk").Value, UltraGrid_Main.Rows(i).Cells("wks_napomena").Value)
                End If
            Next

            Return ret_DTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("120907005" & ControlChars.NewLine & ex.ToString)
            Return ret_DTable
        End Try
    End Function

    ''' <summary>
    ''' Seventeen columns per marked row. Unlike the other builders, the table is created inside the
    ''' Try, so a failure returns Nothing rather than a partial table, and sel_DTable can then be
    ''' Nothing in this mode.
    ''' </summary>
    Public Function GetSelectedDTable_SIROVINE() As DataTable
        Try
            Dim ret_DTable As DataTable = New DataTable

            ret_DTable.Columns.Add("si_id_pk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("si_type", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("si_sifra", Type.GetType("System.String"))
            ret_DTable.Columns.Add("si_ime", Type.GetType("System.String"))
            ret_DTable.Columns.Add("si_jmj", Type.GetType("System.String"))
            ret_DTable.Columns.Add("si_grupa_fk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("si_kategorija_fk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("si_min_kolicina", Type.GetType("System.Double"))
            ret_DTable.Columns.Add("si_povratna_naknada", Type.GetType("System.Double"))

            ret_DTable.Columns.Add("sysk_name", Type.GetType("System.String"))
            ret_DTable.Columns.Add("gs_name", Type.GetType("System.String"))
            ret_DTable.Columns.Add("si_pdv_id_fk", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("gpdv_name", Type.GetType("System.String"))
            ret_DTable.Columns.Add("gpdv_postotak", Type.GetType("System.Double"))

            ret_DTable.Columns.Add("si_active", Type.GetType("System.Int32"))
            ret_DTable.Columns.Add("si_active_string", Type.GetType("System.String"))
            ret_DTable.Columns.Add("si_type_string", Type.GetType("System.String"))

            Dim i As Integer
            Dim countA As Integer = UltraGrid_Main.Rows.Count

            For i = 0 To countA - 1
                If UltraGrid_Main.Rows(i).Cells("IsSelected").Value IsNot DBNull.Value AndAlso UltraGrid_Main.Rows(i).Cells("IsSelected").Value = ">" Then
                    ret_DTable.Rows.Add(UltraGrid_Main.Rows(i).Cells("si_id_pk").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_type").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_sifra").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_ime").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_jmj").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_grupa_fk").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_kategorija_fk").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_min_kolicina").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_povratna_naknada").Value, _
                                        UltraGrid_Main.Rows(i).Cells("sysk_name").Value, _
                                        UltraGrid_Main.Rows(i).Cells("gs_name").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_pdv_id_fk").Value, _
                                        UltraGrid_Main.Rows(i).Cells("gpdv_name").Value, _
                                        UltraGrid_Main.Rows(i).Cells("gpdv_postotak").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_active").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_active_string").Value, _
                                        UltraGrid_Main.Rows(i).Cells("si_type_string").Value)
                End If
            Next

            Return ret_DTable
        Catch ex As Exception
            mod_log_ErrorFileWrite("993006" & ControlChars.NewLine & ex.ToString)
            Return Nothing
        End Try
    End Function


    ''' <summary>
    ''' Keeps the selection highlight on whichever row becomes active, whether through arrow keys,
    ''' type-ahead or the automatic move in Start_Foption_SELECT_UNSELECT.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232019" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' A click on any cell flips the active row's mark. DBNull, or any value other than "&gt;",
    ''' becomes "&gt;", and "&gt;" becomes an empty string. Unlike Start_Foption_SELECT_UNSELECT it
    ''' does not move on to the next row.
    ''' </summary>
    Private Sub UltraGrid_Main_ClickCell(sender As Object, e As Infragistics.Win.UltraWinGrid.ClickCellEventArgs) Handles UltraGrid_Main.ClickCell
        Try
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

            RedisplayGridHeaderText()
        Catch ex As Exception
            mod_log_ErrorFileWrite("81244519" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid sets up columns for its data source. The helper first hides every column
    ''' and makes it non-editable, then only the mode's own columns are shown, with IsSelected given
    ''' index 0 and the name column after it.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            Select Case enum_FormMultiSelectData
                Case Enum_MultiSelectList.TOUCH_SCREEN_GRUPE
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "IsSelected", str_GridHeader_SEL, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "gt_name", str_GridHeader_NAZIV, "", 220, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

                Case Enum_MultiSelectList.EMAIL_RECIPIENTS
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "IsSelected", str_GridHeader_SEL, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Email_Address", str_GridHeader_NAZIV, "", 220, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)

                Case Enum_MultiSelectList.STOLOVI
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "IsSelected", str_GridHeader_SEL, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_name", str_GridHeader_OZNAKA, "", 100, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_description", str_GridHeader_OPIS, "", 160, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)

                Case Enum_MultiSelectList.ARTIKLI
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "IsSelected", str_GridHeader_SEL, "", 30, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", str_GridHeader_SIFRA, "", 60, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 220, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
                    ' N2 shows the price with two decimals. The OTVORENI_RACUNI mode below uses
                    ' the same format for the sum and shows time as day.month.year with a 24-hour
                    ' clock.
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena", str_GridHeader_CIJENA, "N2", 90, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEG, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

                Case Enum_MultiSelectList.OTVORENI_RACUNI
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "IsSelected", str_GridHeader_SEL, "", 30, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_description", str_GridHeader_STOL, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_name", str_GridHeader_KONOBAR, "", 110, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wks_vrijeme", str_GridHeader_VRIJEME, "dd.MM.yyyy HH:mm:ss", 110, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "suma", str_GridHeader_IZNOS, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)

                Case Enum_MultiSelectList.SIROVINE
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "IsSelected", str_GridHeader_SEL, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_NAZIV_SIROVINE, "", 220, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEG, "", 80, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232020" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "ULTRA BUTTONS"

    ''' <summary>
    ''' One handler serves the four scroll buttons. The helper receives the button's Name, so
    ''' renaming these controls changes what it is asked to do.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            Dim tmpBTN As Infragistics.Win.Misc.UltraButton = sender
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tmpBTN.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232010" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the control's Name string, so a renamed button falls through the Select Case
    ''' and does nothing. Each case calls the same routine as its key in the form's KeyDown handler.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_OznaciPonisti.Click, UltraButton_OznaciSve.Click, UltraButton_PonistiSve.Click, UltraButton_OK.Click, UltraButton_Cancel.Click
        Try
            Dim tmpBTN As Infragistics.Win.Misc.UltraButton = sender
            Select Case tmpBTN.Name
                Case "UltraButton_OznaciPonisti"
                    Start_Foption_SELECT_UNSELECT()
                Case "UltraButton_OznaciSve"
                    Start_Foption_SELECT_ALL()
                Case "UltraButton_PonistiSve"
                    Start_Foption_UNSELECT_ALL()
                Case "UltraButton_OK"
                    Start_Foption_CONTINUE()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232011" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Enter and the toggle button run this. It flips the active row's mark with the same rule as a
    ''' cell click, then activates the next sibling, so repeated presses walk down the list. On the
    ''' last row the mark flips and the row stays active. With no active row only the caption is
    ''' refreshed.
    ''' </summary>
    Public Sub Start_Foption_SELECT_UNSELECT()
        Try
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

                If UltraGrid_Main.ActiveRow.HasNextSibling = True Then
                    Dim next_Row As Infragistics.Win.UltraWinGrid.UltraGridRow = UltraGrid_Main.ActiveRow.GetSibling(Infragistics.Win.UltraWinGrid.SiblingRow.Next)
                    next_Row.Selected = True
                    next_Row.Activate()
                End If
            End If

            RedisplayGridHeaderText()
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232021" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes "&gt;" into every grid row, whatever its current mark, and then refreshes the caption
    ''' so the marked count equals the row count.
    ''' </summary>
    Public Sub Start_Foption_SELECT_ALL()
        Try
            Dim i As Integer
            Dim countB As Integer = UltraGrid_Main.Rows.Count

            For i = 0 To countB - 1
                UltraGrid_Main.Rows(i).Cells("IsSelected").Value = ">"
            Next

            RedisplayGridHeaderText()
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232022" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Writes an empty string, not DBNull, into every IsSelected cell, and both count as unmarked
    ''' throughout this form. SetData relies on this to start each list with nothing marked.
    ''' </summary>
    Public Sub Start_Foption_UNSELECT_ALL()
        Try
            Dim i As Integer
            Dim countB As Integer = UltraGrid_Main.Rows.Count

            For i = 0 To countB - 1
                UltraGrid_Main.Rows(i).Cells("IsSelected").Value = ""
            Next

            RedisplayGridHeaderText()
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232023" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds sel_DTable for the current mode, then sets DialogResult OK, which closes the modal
    ''' form so the caller can read sel_DTable. An empty table means nothing was marked. In SIROVINE
    ''' mode a failed build leaves Nothing.
    ''' </summary>
    Public Sub Start_Foption_CONTINUE()
        Try
            Select Case enum_FormMultiSelectData
                Case Enum_MultiSelectList.TOUCH_SCREEN_GRUPE
                    sel_DTable = GetSelectedDTable_TOUCH_SCREEN_GRUPE()
                Case Enum_MultiSelectList.EMAIL_RECIPIENTS
                    sel_DTable = GetSelectedDTable_EMAIL_RECIPIENTS()
                Case Enum_MultiSelectList.STOLOVI
                    sel_DTable = GetSelectedDTable_STOLOVI()
                Case Enum_MultiSelectList.ARTIKLI
                    sel_DTable = GetSelectedDTable_ARTIKLI()
                Case Enum_MultiSelectList.OTVORENI_RACUNI
                    sel_DTable = GetSelectedDTable_OTVORENI_RACUNI()
                Case Enum_MultiSelectList.SIROVINE
                    sel_DTable = GetSelectedDTable_SIROVINE()
            End Select

            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("81232024" & ControlChars.NewLine & ex.ToString)
        End Try
    End Sub
End Class
