' Sets up the selection list form and its type-ahead search: localized captions, skin styling, a
' PC or touch layout, and grid columns that depend on which list kind
' enum_FormSelectMediumEditData holds. KeyPress appends each printable character to lbl_search,
' which acts as the search buffer, and KeyUp removes the last one on Backspace. Both then pass the
' whole buffer to Grid_START_SEARCH_MAIN. In advanced mode that method filters Var_Current_DView
' with an escaped LIKE pattern; otherwise it only moves the selection to the first row that starts
' with the text. A separate function proposes the next free numeric raw-material code.
Imports Infragistics.Win

Partial Public Class frm_Pub_LIST_SELECT_MEDIUM_WITH_EDIT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Assigns captions from the language strings. Errors are written to the error log and not
    ''' rethrown, so a missing string leaves the remaining captions unset.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frm_SelListMedium_Caption
            Me.lbl_stat1.Text = mod_LANGUAGE.str_PT_PRETRAGA

            Me.lab_F_options_1.Text = str_frm_SelListMediumEdit_Foption_1
            Me.lab_F_options_2.Text = str_frm_SelListMediumEdit_Foption_2
            Me.lab_F_options_3.Text = str_frm_SelListMediumEdit_Foption_3

            Me.UltraButton_UPIS.Text = mod_LANGUAGE.str_Btn_UNOS_STAVKE
            Me.UltraButton_IZMJENA.Text = mod_LANGUAGE.str_Btn_IZMJENA_STAVKE
            Me.UltraButton_BRISI.Text = str_Btn_BRISI_STAVKU
            Me.UltraButton_DETALJI.Text = mod_LANGUAGE.str_Btn_DETALJI_STAVKE
            ' For these three list kinds the details button gets an empty caption. Display_GUI
            ' still makes it visible on non-PC layouts, so it appears as a blank button there.
            Select Case enum_FormSelectMediumEditData
                Case Enum_SelectListMediumEdit.MJESTA_OTPREME
                    Me.UltraButton_DETALJI.Text = ""
                Case Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                    Me.UltraButton_DETALJI.Text = ""
                Case Enum_SelectListMediumEdit.GRUPE_SIROVINA
                    Me.UltraButton_DETALJI.Text = ""
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the skin colour and control styles first, then picks the layout from the licensed
    ''' program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_search)

            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)
            mod_GUI_MAIN.SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_3)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_UPIS)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_IZMJENA)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_BRISI)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_DETALJI)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)
            mod_GUI_MAIN.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)

            ' On PC the grid fills the form, and the bottom panel and every on-screen button are
            ' hidden in favour of the F-option labels. The other branch does the reverse but
            ' leaves the grid's Dock unchanged.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.Panel_Bottom.Visible = False

                Me.UltraButton_UPIS.Visible = False
                Me.UltraButton_IZMJENA.Visible = False
                Me.UltraButton_BRISI.Visible = False
                Me.UltraButton_DETALJI.Visible = False
                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False
                Me.UltraButton_Keyboard.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
                Me.lab_F_options_3.Visible = True
            Else
                Me.Panel_Bottom.Visible = True

                Me.UltraButton_UPIS.Visible = True
                Me.UltraButton_IZMJENA.Visible = True
                Me.UltraButton_BRISI.Visible = True
                Me.UltraButton_DETALJI.Visible = True
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True
                Me.UltraButton_Keyboard.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
                Me.lab_F_options_3.Visible = False
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the whole raw-material list and scans si_sifra for the largest numeric code that fits
    ''' an Integer, then returns it plus one. For example, codes "3", "12", "A7" and "-5" give 13.
    ''' Non-numeric codes are skipped, and negatives never raise the maximum because it starts at 0.
    ''' An empty table or any exception returns 1.
    ''' </summary>
    Public Function GetNextFreeSirovinaCode_OverTopMost() As Integer
        Try
            Dim var_Sirovine_List As New cls_osn_SIROVINA_List

            var_Sirovine_List = var_DatabaseObject.DBase_Get_SIROVINE_LISTA(var_Sirovine_List)

            Dim row_cnt As Integer
            Dim num_conf_DB As Integer = 0
            Dim str_conf_DB As String
            Dim int_conf_DB As Integer

            Dim RowsCnt As Integer = var_Sirovine_List.Lista_DTable.Rows.Count

            If RowsCnt = 0 Then
                Return 1
            End If

            For row_cnt = 0 To RowsCnt - 1
                'sirovina code
                str_conf_DB = mod_convert_data_DB_To_APP_Get_TEXT(var_Sirovine_List.Lista_DTable.Rows.Item(row_cnt).Item("si_sifra"))
                ' The magnitude check keeps CInt from overflowing, so "3000000000" is skipped.
                ' CInt also rounds fractions, so "12.7" counts as 13.
                If IsNumeric(str_conf_DB) AndAlso Math.Abs(CDbl(str_conf_DB)) < Integer.MaxValue Then
                    int_conf_DB = CInt(str_conf_DB)
                    If num_conf_DB < int_conf_DB Then
                        num_conf_DB = int_conf_DB
                    End If
                End If
            Next row_cnt

            ' If no code was numeric this returns 1. The largest accepted value is
            ' Integer.MaxValue - 1, so adding one cannot overflow.
            Return num_conf_DB + 1
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("43445222434" & vbNewLine & ex.ToString)
            Return 1
        End Try
    End Function

    ''' <summary>
    ''' Makes user text literal inside a RowFilter LIKE pattern. A single quote is doubled so it
    ''' cannot close the string literal, and [, ], * and % are wrapped in brackets so LIKE does not
    ''' treat them as wildcards. For example, "50% o'k" becomes "50[%] o''k". Null or empty input is
    ''' returned unchanged.
    ''' </summary>
    Private Function EscapeRowFilterLikeValue(ByVal value As String) As String
        If String.IsNullOrEmpty(value) Then Return value
        Dim sb As New System.Text.StringBuilder
        For Each ch As Char In value
            Select Case ch
                Case "'"c
                    sb.Append("''")
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(ch).Append("]")
                Case Else
                    sb.Append(ch)
            End Select
        Next
        Return sb.ToString()
    End Function

    Public Sub Grid_START_SEARCH_MAIN(ByVal search_text As String)
        Try
            ' Advanced mode hides non-matching rows and matches the text anywhere in the column.
            ' The other mode hides nothing and only selects the first row whose column starts with
            ' the text.
            If varConfig_ADVANCED_SEARCH Then
                'ADVANCED SEARCH
                Dim filter_text As String = EscapeRowFilterLikeValue(search_text)
                ' A list kind without a case here leaves the previous RowFilter in place.
                Select Case enum_FormSelectMediumEditData
                    Case Enum_SelectListMediumEdit.SIROVINE
                        ' Raw materials match on either name or code. The other kinds each search
                        ' one column.
                        Var_Current_DView.RowFilter = "si_ime LIKE'%" & filter_text & "%'" & "OR si_sifra LIKE'%" & filter_text & "%'"
                    Case Enum_SelectListMediumEdit.TVRTKE
                        Var_Current_DView.RowFilter = "tv_ime LIKE'%" & filter_text & "%'"
                    Case Enum_SelectListMediumEdit.DOBAVLJACI
                        Var_Current_DView.RowFilter = "do_name LIKE'%" & filter_text & "%'"
                    Case Enum_SelectListMediumEdit.MJESTA_OTPREME
                        Var_Current_DView.RowFilter = "mo_oznaka LIKE'%" & filter_text & "%'"
                    Case Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                        Var_Current_DView.RowFilter = "ga_name LIKE'%" & filter_text & "%'"
                    Case Enum_SelectListMediumEdit.GRUPE_SIROVINA
                        Var_Current_DView.RowFilter = "gs_name LIKE'%" & filter_text & "%'"
                    Case Enum_SelectListMediumEdit.NARUCITELJI
                        Var_Current_DView.RowFilter = "na_ime LIKE'%" & filter_text & "%'"
                End Select

                ' DisplayGridHeaderText is called only in this branch, after the RowFilter has
                ' changed.
                DisplayGridHeaderText()
            Else
                'NO ADVANCED SEARCH only START with that letter
                Select Case enum_FormSelectMediumEditData
                    ' Each kind searches the same column it filters on in advanced mode.
                    Case Enum_SelectListMediumEdit.SIROVINE
                        mod_ultra_grid_SelectRow_By_StartText(UltraGrid_Main, "si_ime", search_text)
                    Case Enum_SelectListMediumEdit.TVRTKE
                        mod_ultra_grid_SelectRow_By_StartText(UltraGrid_Main, "tv_ime", search_text)
                    Case Enum_SelectListMediumEdit.DOBAVLJACI
                        mod_ultra_grid_SelectRow_By_StartText(UltraGrid_Main, "do_name", search_text)
                    Case Enum_SelectListMediumEdit.MJESTA_OTPREME
                        mod_ultra_grid_SelectRow_By_StartText(UltraGrid_Main, "mo_oznaka", search_text)
                    Case Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                        mod_ultra_grid_SelectRow_By_StartText(UltraGrid_Main, "ga_name", search_text)
                    Case Enum_SelectListMediumEdit.GRUPE_SIROVINA
                        mod_ultra_grid_SelectRow_By_StartText(UltraGrid_Main, "gs_name", search_text)
                    Case Enum_SelectListMediumEdit.NARUCITELJI
                        mod_ultra_grid_SelectRow_By_StartText(UltraGrid_Main, "na_ime", search_text)
                End Select
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("622231225" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Control characters such as Backspace, Enter and Escape are ignored here; Backspace is
    ''' handled in KeyUp instead. Every printable key extends the buffer, and the search reruns with
    ''' the whole accumulated text rather than only the new character.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            If Char.IsControl(e.KeyChar) Then Return

            Me.lbl_search.Text = Me.lbl_search.Text & e.KeyChar.ToString()

            Grid_START_SEARCH_MAIN(Me.lbl_search.Text)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6223334" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub UltraGrid_Main_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            ' Key value 8 is Backspace. An empty buffer exits first so Substring never gets a
            ' length of -1. Otherwise "abc" becomes "ab" and the search runs again. When the
            ' buffer reaches "", advanced mode filters with "%%" and shows every row whose column
            ' is not null.
            If e.KeyValue = 8 Then
                If Me.lbl_search.Text = "" Then Exit Sub
                Me.lbl_search.Text = Me.lbl_search.Text.Substring(0, Me.lbl_search.Text.Length - 1)
                Grid_START_SEARCH_MAIN(Me.lbl_search.Text)
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Activating a row also selects it, so keyboard moves and the navigation buttons move the
    ''' highlight with them. If no row is active the exception is only logged.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All columns are first hidden and made non-editable. Each case then shows only its own
    ''' columns, passing header text, a format string, width, header and cell alignment, and a
    ''' number that rises 0, 1, 2 in the order the calls are made. Any column not named for the
    ''' current kind stays hidden.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(Me.UltraGrid_Main)

            Select Case enum_FormSelectMediumEditData
                Case Enum_SelectListMediumEdit.SIROVINE
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_ime", mod_LANGUAGE.str_GridHeader_NAZIV_SIROVINE, "", 200, HAlign.Left, HAlign.Left, 0) 'naziv sirovine
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_jmj", mod_LANGUAGE.str_GridHeader_JMJ, "", 46, HAlign.Center, HAlign.Center, 1) 'JMJ
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sysk_name", mod_LANGUAGE.str_GridHeader_KATEGORIJA, "", 80, HAlign.Center, HAlign.Center, 2) 'kategorija
                    ' N2 is the .NET numeric format with two decimals, so 0.5 shows as 0.50.
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "si_povratna_naknada", mod_LANGUAGE.str_GridHeader_POV_NAK, "N2", 70, HAlign.Center, HAlign.Center, 3) 'povratna naknada

                Case Enum_SelectListMediumEdit.TVRTKE
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_ime", mod_LANGUAGE.str_GridHeader_NAZIV_TVRTKE, "", 260, HAlign.Left, HAlign.Left, 0) 'naziv tvrtke
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_oib", mod_LANGUAGE.str_GridHeader_OIB, "", 160, HAlign.Center, HAlign.Center, 1) 'OIB

                Case Enum_SelectListMediumEdit.DOBAVLJACI
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "do_name", mod_LANGUAGE.str_GridHeader_IME_DOBAVLJACA, "", 260, HAlign.Left, HAlign.Left, 0) 'naziv dobavljaca
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "do_oib", mod_LANGUAGE.str_GridHeader_OIB, "", 160, HAlign.Center, HAlign.Center, 1) 'OIB

                Case Enum_SelectListMediumEdit.MJESTA_OTPREME
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "mo_oznaka", mod_LANGUAGE.str_GridHeader_UDALJENA_LOKACIJA, "", 180, HAlign.Left, HAlign.Left, 0) 'Udaljena lokacija
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "mo_note", mod_LANGUAGE.str_GridHeader_BILJESKA, "", 220, HAlign.Center, HAlign.Center, 1) 'biljeska

                Case Enum_SelectListMediumEdit.GRUPE_ARTIKALA
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "ga_name", mod_LANGUAGE.str_GridHeader_GRUPA_ARTIKALA, "", 180, HAlign.Left, HAlign.Left, 0) 'naziv grupe
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "syak_name", mod_LANGUAGE.str_GridHeader_KATEGORIJA, "", 80, HAlign.Center, HAlign.Center, 1) 'kategorija

                Case Enum_SelectListMediumEdit.GRUPE_SIROVINA
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "gs_name", mod_LANGUAGE.str_GridHeader_GRUPA_SIROVINA, "", 180, HAlign.Left, HAlign.Left, 0) 'naziv grupe
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "sysk_name", mod_LANGUAGE.str_GridHeader_KATEGORIJA, "", 80, HAlign.Center, HAlign.Center, 1) 'kategorija

                ' Customers also show the company name column, but the search above only looks at
                ' na_ime.
                Case Enum_SelectListMediumEdit.NARUCITELJI
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "na_ime", mod_LANGUAGE.str_GridHeader_OSOBA, "", 140, HAlign.Left, HAlign.Left, 0) ' osoba
                    mod_ultra_grid_SetAppereanceOfColumn(Me.UltraGrid_Main, "tv_ime", mod_LANGUAGE.str_GridHeader_TVRTKA, "", 120, HAlign.Center, HAlign.Center, 1) 'tvrtka
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("61087010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four navigation buttons.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_up.Click, _
        UltraButton_down.Click, UltraButton_page_up.Click, UltraButton_page_down.Click
        Try
            ' Casts sender to UltraButton and passes the clicked button's Name to the helper, so
            ' renaming any of these controls changes what the helper receives.
            Dim Var_BTN As Infragistics.Win.Misc.UltraButton = sender
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, Var_BTN.Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("5644444833" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
