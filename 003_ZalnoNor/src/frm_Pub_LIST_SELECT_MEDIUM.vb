' A modal picker form that shows a caller-supplied DataView in an Infragistics grid and hands the
' chosen row back through sel_Row with DialogResult OK. The caller sets enum_FormSelectMedData,
' then binds the view with SetData, then shows the form. That one enum value decides the sort
' column, the visible grid columns and the field that typed text searches. Typed keys build up the
' text in lbl_search. Grid_START_SEARCH_MAIN then either filters the view or only moves the
' selection, depending on varConfig_ADVANCED_SEARCH. Display_GUI picks a keyboard-driven or
' touch-button layout from the program type.
Imports Infragistics.Win
Public Class frm_Pub_LIST_SELECT_MEDIUM

    ''' <summary>
    ''' The view is shared with the caller, so the Sort and RowFilter set here are made on that same
    ''' object. Load and the search code use it without a null check, and a missing view ends up in
    ''' the error log.
    ''' </summary>
    Public Var_Current_DView As DataView  'Set i Ovjesiti iz objekta u koji zovemo

    ''' <summary>
    ''' Holds the grid's active row at the moment Enter or OK closed the dialog. A Cancel or Escape
    ''' close leaves it unchanged, so the caller should check DialogResult before reading it.
    ''' </summary>
    Public sel_Row As UltraWinGrid.UltraGridRow
    ''' <summary>
    ''' Selects the per-list column names used by sorting, searching and layout. It must be set
    ''' before SetData, because binding the grid raises InitializeLayout, and that handler reads
    ''' this value.
    ''' </summary>
    Public enum_FormSelectMedData As Enum_SelectListMedium   ' zovemo iz objekta da set-amo


    ''' <summary>
    ''' Styling is applied once, here, rather than on every Load. Every failure is written to the
    ''' error log and never rethrown, the same pattern every handler in this form follows.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        Try
            InitializeComponent()

            ' Clears any designer text so the search text starts empty before the first keystroke
            ' is appended.
            lbl_search.Text = ""
            Display_GUI()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883000" + vbNewLine + ex.ToString)
        End Try

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    'NO NEED TO FREE BECAUSE WE HAVE ONLY ONE MEM FORM
    Private Sub frm_Pub_LIST_SELECT_MEDIUM_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try


            ' Sorting comes first, so the grid shows the list in name order before the user starts
            ' typing.
            SetGridSort()
            SetAllStaticStrings()


            ' In filter mode, a RowFilter left on the shared view by an earlier search would hide
            ' rows, so it is cleared together with the typed text. In the other mode the filter is
            ' not touched.
            If varConfig_ADVANCED_SEARCH = True Then
                Var_Current_DView.RowFilter = ""
                Me.lbl_search.Text = ""
            End If
            ' This caption is built after the filter is cleared, so it counts the whole list.
            Me.UltraGrid_Main.Text = mod_LANGUAGE_NEW.str_frm_SelListMedium_BROJ_STAVCI_U_LISTI & " " & Me.UltraGrid_Main.Rows.Count  'OVE STINGOVE OVAKO UVIEK POSALJI !!!

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883001" + vbNewLine + ex.ToString)
        End Try
    End Sub
    'NO NEED TO FREE BECAUSE WE HAVE ONLY ONE MEM FORM
    Private Sub frm_Pub_LIST_SELECT_MEDIUM_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown


        Try

            ' Enter confirms, F11 clears the search, and Escape cancels. Setting DialogResult on a
            ' form shown with ShowDialog closes it and returns that result to the caller.
            Select Case e.KeyCode
                Case Keys.Enter

                    ' PROBAJ VRATI ID I NAZIV KROZ specifican row za svaki FORM vracamo search Name
                    If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then

                        ' When there is no active row, for example after a filter matched nothing,
                        ' Enter does nothing and the dialog stays open.
                        sel_Row = Me.UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If


                ' F11 only has an effect in filter mode, because the called method checks
                ' varConfig_ADVANCED_SEARCH itself.
                Case Keys.F11
                    StartOption_PONISTI_PRETRAGU()


                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883002" + vbNewLine + ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Binding the view is what triggers the grid's InitializeLayout, so the column setup happens
    ''' here. It uses whatever enum_FormSelectMedData holds at that moment.
    ''' </summary>
    Public Sub SetData(ByVal in_DView As DataView)

        Try

            Me.Var_Current_DView = in_DView
            Me.UltraGrid_Main.DataSource = Me.Var_Current_DView


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883003" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Each list type sorts on its own name column. For example, TVRTKE sorts on tv_ime, and
    ''' EXTERNAL_DATABASES sorts on ext_index rather than ext_name.
    ''' </summary>
    Public Sub SetGridSort()

        Try


            Select Case Me.enum_FormSelectMedData


                Case Enum_SelectListMedium.SIROVINE
                    Var_Current_DView.Sort = "si_ime"

                Case Enum_SelectListMedium.TVRTKE
                    Var_Current_DView.Sort = "tv_ime"

                Case Enum_SelectListMedium.NARUCITELJI
                    Var_Current_DView.Sort = "na_ime"

                Case Enum_SelectListMedium.KONOBARI
                    Var_Current_DView.Sort = "kn_name"

                Case Enum_SelectListMedium.STOLOVI
                    Var_Current_DView.Sort = "st_name"

                Case Enum_SelectListMedium.ARTIKLI
                    Var_Current_DView.Sort = "ar_naziv"

                Case Enum_SelectListMedium.DOBAVLJACI
                    Var_Current_DView.Sort = "do_name"

                Case Enum_SelectListMedium.MJESTA_OTPREME
                    Var_Current_DView.Sort = "mo_oznaka"

                Case Enum_SelectListMedium.EXTERNAL_DATABASES
                    Var_Current_DView.Sort = "ext_index"

                ' CUSTOM_OPTIONS_ACTION and any other value keep whatever Sort order the view
                ' already has.
                Case Enum_SelectListMedium.CUSTOM_OPTIONS_ACTION

                Case Else

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883004" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Captions come from the two language modules. Load calls this method, so the texts are
    ''' refreshed each time the form is shown.
    ''' </summary>
    Public Sub SetAllStaticStrings()

        Try

            Me.lbl_stat1.Text = mod_LANGUAGE.str_PT_PRETRAGA
            Me.Text = mod_LANGUAGE_NEW.str_frm_SelListMedium_Caption

            Me.lab_F_options_1.Text = mod_LANGUAGE.str_frm_SelListMedium_Foptions_1
            Me.lab_F_options_2.Text = mod_LANGUAGE.str_frm_SelListMedium_Foptions_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883006" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the typed text and reruns the search with it, which replaces the filter with a
    ''' pattern made only of the two wildcards.
    ''' </summary>
    Public Sub StartOption_PONISTI_PRETRAGU()

        Try
            ' In select-only mode there is no filter to undo, so the typed text is left as it is.
            If varConfig_ADVANCED_SEARCH = True Then

                Me.lbl_search.Text = ""
                Grid_START_SEARCH_MAIN(Me.lbl_search.Text)

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("403452335" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The shared skin helpers style each control first. The layout then depends on the licence's
    ''' program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor


            ' BUTTONS iz NEW MOdula
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat1)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_search)


            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)


            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_OK)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Keyboard)

            'SPECIFIC FOR THIS FORM and SKIN!!! ******************************************
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then


                ' On a PC build the grid takes the whole form, and the touch buttons are hidden.
                ' The F-key hint labels are shown in their place, since the user works from the
                ' keyboard.
                Me.UltraGrid_Main.Dock = DockStyle.Fill

                Me.UltraButton_OK.Visible = False
                Me.UltraButton_Cancel.Visible = False

                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False


                Me.UltraButton_Keyboard.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True

            Else

                ' On any other program type this is reversed: on-screen OK, Cancel, paging and
                ' keyboard buttons are shown, and the F-key hints are hidden.
                Me.UltraButton_OK.Visible = True
                Me.UltraButton_Cancel.Visible = True

                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True


                Me.UltraButton_Keyboard.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False

            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883007" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Filter mode narrows the view to rows whose name column contains the text anywhere.
    ''' Select-only mode keeps every row and only moves the selection to a row found by the
    ''' start-text helper on the same column.
    ''' </summary>
    Public Sub Grid_START_SEARCH_MAIN(ByVal search_text As String)

        Try

            ' The typed text is escaped before it goes into the filter expression. A quote or
            ' wildcard the user types is therefore matched literally instead of breaking or
            ' widening the pattern.
            If varConfig_ADVANCED_SEARCH = True Then

                Select Case Me.enum_FormSelectMedData

                    Case Enum_SelectListMedium.SIROVINE
                        ' SIROVINE is the only list that also matches its si_sifra column. For
                        ' example, typing "ab" gives a filter of si_ime LIKE'%ab%' OR si_sifra
                        ' LIKE'%ab%'.
                        Me.Var_Current_DView.RowFilter = "si_ime LIKE'%" & EscapeRowFilterLike(search_text) + "%'" + "OR si_sifra LIKE'%" & EscapeRowFilterLike(search_text) + "%'"


                    Case Enum_SelectListMedium.TVRTKE
                        Me.Var_Current_DView.RowFilter = "tv_ime LIKE'%" & EscapeRowFilterLike(search_text) + "%'"


                    Case Enum_SelectListMedium.NARUCITELJI
                        Me.Var_Current_DView.RowFilter = "na_ime LIKE'%" & EscapeRowFilterLike(search_text) + "%'"

                    Case Enum_SelectListMedium.KONOBARI
                        Me.Var_Current_DView.RowFilter = "kn_name LIKE'%" & EscapeRowFilterLike(search_text) + "%'"

                    Case Enum_SelectListMedium.STOLOVI
                        Me.Var_Current_DView.RowFilter = "st_name LIKE'%" & EscapeRowFilterLike(search_text) + "%'"


                    Case Enum_SelectListMedium.ARTIKLI
                        Me.Var_Current_DView.RowFilter = "ar_naziv LIKE'%" & EscapeRowFilterLike(search_text) + "%'"


                    Case Enum_SelectListMedium.DOBAVLJACI
                        Me.Var_Current_DView.RowFilter = "do_name LIKE'%" & EscapeRowFilterLike(search_text) + "%'"

                    Case Enum_SelectListMedium.MJESTA_OTPREME
                        Me.Var_Current_DView.RowFilter = "mo_oznaka LIKE'%" & EscapeRowFilterLike(search_text) + "%'"


                    Case Enum_SelectListMedium.CUSTOM_OPTIONS_ACTION


                End Select


                ' The caption shows the row count after filtering. For example, with 120 rows of
                ' which 7 contain "ab", it shows the count text followed by 7.
                Me.UltraGrid_Main.Text = mod_LANGUAGE_NEW.str_frm_SelListMedium_BROJ_STAVCI_U_LISTI & " " & Me.UltraGrid_Main.Rows.Count


            Else

                ' Unlike the filter branch, this branch leaves the view's RowFilter and the row
                ' count untouched.
                Select Case Me.enum_FormSelectMedData

                    Case Enum_SelectListMedium.SIROVINE
                        mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "si_ime", search_text)


                    Case Enum_SelectListMedium.TVRTKE
                        mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "tv_ime", search_text)


                    Case Enum_SelectListMedium.NARUCITELJI
                        mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "na_ime", search_text)


                    Case Enum_SelectListMedium.KONOBARI
                        mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "kn_name", search_text)


                    Case Enum_SelectListMedium.STOLOVI
                        mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "st_name", search_text)


                    Case Enum_SelectListMedium.ARTIKLI
                        mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "ar_naziv", search_text)


                    Case Enum_SelectListMedium.DOBAVLJACI
                        mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "do_name", search_text)


                    Case Enum_SelectListMedium.MJESTA_OTPREME
                        mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "mo_oznaka", search_text)


                    Case Enum_SelectListMedium.CUSTOM_OPTIONS_ACTION


                End Select



            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("623431225" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ' Escapes a value for use inside a quoted LIKE pattern of a DataView row filter. The article
    ' list and the basic and detailed stock reports call it too.
    Friend Shared Function EscapeRowFilterLike(ByVal value As String) As String
        ' A null input becomes an empty string, so the caller's concatenation still yields a valid
        ' pattern.
        If value Is Nothing Then Return ""
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In value
            Select Case c
                ' Wildcard and bracket characters are wrapped in brackets so they stand for
                ' themselves inside a LIKE pattern. For example, 50% becomes 50[%], and [x]
                ' becomes [[]x[]].
                Case "*"c, "%"c, "["c, "]"c
                    sb.Append("[").Append(c).Append("]")
                ' A single quote is doubled so it does not end the quoted pattern early. For
                ' example, a'b becomes a''b.
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' Printable characters typed while the grid has focus build up the search text, and each one
    ''' reruns the search.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try

            ' Ignore control keys.
            If Char.IsControl(e.KeyChar) Then Exit Sub

            ' Record the character.
            Me.lbl_search.Text = Me.lbl_search.Text + e.KeyChar.ToString
            ' The search runs on the whole accumulated text, not just the new character. Typing a,
            ' then b, then c searches "a", "ab", and then "abc".
            Grid_START_SEARCH_MAIN(Me.lbl_search.Text)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("50060660" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Backspace is a control character, so the KeyPress handler skips it, and it is handled here
    ''' on key-up instead.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles UltraGrid_Main.KeyUp

        Try
            If e.KeyValue = Keys.Back Then
                If Me.lbl_search.Text <> "" Then

                    ' Drops the last character. For example, "abc" becomes "ab" and the search
                    ' reruns on "ab". The empty check stops Substring from being called with a
                    ' negative length.
                    Me.lbl_search.Text = Me.lbl_search.Text.Substring(0, Me.lbl_search.Text.Length - 1)
                    Grid_START_SEARCH_MAIN(Me.lbl_search.Text)
                End If
            End If


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883019" + vbNewLine + ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Keeps the highlighted row in step with the active row, whether it moved by arrow key, by a
    ''' navigation button or by a search. If no row is active, the exception is only logged.
    ''' </summary>
    Public Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try

            ' Selektira aktivni red.
            Me.UltraGrid_Main.ActiveRow.Selected = True


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883009" + vbNewLine + ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' The grid raises this when a data source is bound, so the visible columns follow the list
    ''' type in force at SetData time.
    ''' </summary>
    Public Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            ' Every column starts hidden and read-only. Only the columns named in the case below
            ' become visible, so any extra columns in the view stay out of sight.
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' Each call passes the column key, the localized header, a width, two alignments and a
            ' last value that counts up from 0 within each case. Some list types here, such as the
            ' KPD_TREE and GRUPE values, have a layout but no sort or search case.
            Select Case Me.enum_FormSelectMedData

                Case Enum_SelectListMedium.SIROVINE
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", mod_LANGUAGE.str_GridHeader_NAZIV_SIROVINE, "", 300, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", mod_LANGUAGE.str_GridHeader_JMJ, "", 100, HAlign.Right, HAlign.Right, 1)


                Case Enum_SelectListMedium.TVRTKE
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "tv_ime", mod_LANGUAGE.str_GridHeader_NAZIV_TVRTKE, "", 260, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "tv_oib", mod_LANGUAGE.str_GridHeader_OIB, "", 160, HAlign.Right, HAlign.Right, 1)


                Case Enum_SelectListMedium.NARUCITELJI
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "na_ime", mod_LANGUAGE.str_GridHeader_IME_OSOBE, "", 170, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "tv_ime", mod_LANGUAGE.str_GridHeader_TVRTKA, "", 150, HAlign.Right, HAlign.Right, 1)


                Case Enum_SelectListMedium.KONOBARI
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_name", mod_LANGUAGE.str_GridHeader_IME_KONOBARA, "", 150, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_oznaka", mod_LANGUAGE.str_GridHeader_OZNAKA, "", 70, HAlign.Right, HAlign.Right, 1)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_status", mod_LANGUAGE.str_GridHeader_ST, "", 60, HAlign.Right, HAlign.Right, 2)


                Case Enum_SelectListMedium.STOLOVI
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_name", mod_LANGUAGE.str_GridHeader_BROJ_STOLA, "", 120, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "st_description", mod_LANGUAGE.str_GridHeader_OPIS, "", 180, HAlign.Right, HAlign.Right, 1)


                Case Enum_SelectListMedium.ARTIKLI
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_sifra", mod_LANGUAGE.str_GridHeader_SIFRA, "", 70, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", mod_LANGUAGE.str_GridHeader_NAZIV_ARTIKLA, "", 240, HAlign.Left, HAlign.Left, 1)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", mod_LANGUAGE.str_GridHeader_JMJ, "", 70, HAlign.Right, HAlign.Right, 2)


                Case Enum_SelectListMedium.DOBAVLJACI

                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "do_name", mod_LANGUAGE.str_GridHeader_IME_DOBAVLJACA, "", 260, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "do_oib", mod_LANGUAGE.str_GridHeader_OIB, "", 160, HAlign.Right, HAlign.Right, 1)

                Case Enum_SelectListMedium.MJESTA_OTPREME

                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "mo_oznaka", mod_LANGUAGE.str_GridHeader_UDALJENA_LOKACIJA, "", 180, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "mo_note", mod_LANGUAGE.str_GridHeader_BILJESKA, "", 220, HAlign.Right, HAlign.Right, 1)

                Case Enum_SelectListMedium.EXTERNAL_DATABASES
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ext_name", mod_LANGUAGE.str_GridHeader_NAZIV, "", 150, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ext_description", mod_LANGUAGE.str_GridHeader_OPIS, "", 200, HAlign.Right, HAlign.Right, 1)

                Case Enum_SelectListMedium.CUSTOM_OPTIONS_ACTION

                    ' The custom options list shows only its Name column, with a header taken from
                    ' the newer language module.
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Name", mod_LANGUAGE_NEW.str_GridHeader_SPECIFICNA_OPCIJA, "", 180, HAlign.Left, HAlign.Left, 0)

                Case Enum_SelectListMedium.GRUPE_SLIKA

                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "FolderName", mod_LANGUAGE.str_GridHeader_NAZIV, "", 180, HAlign.Left, HAlign.Left, 0)

                Case Enum_SelectListMedium.KPD_TREE_A

                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "A_SIFRA", mod_LANGUAGE.str_GridHeader_SIFRA, "", 60, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "A_NAZIV", mod_LANGUAGE.str_GridHeader_NAZIV, "", 280, HAlign.Left, HAlign.Left, 1)

                Case Enum_SelectListMedium.KPD_TREE_00

                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00_SIFRA", mod_LANGUAGE.str_GridHeader_SIFRA, "", 60, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00_NAZIV", mod_LANGUAGE.str_GridHeader_NAZIV, "", 280, HAlign.Left, HAlign.Left, 1)

                Case Enum_SelectListMedium.KPD_TREE_00x0

                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00x0_SIFRA", mod_LANGUAGE.str_GridHeader_SIFRA, "", 60, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00x0_NAZIV", mod_LANGUAGE.str_GridHeader_NAZIV, "", 280, HAlign.Left, HAlign.Left, 1)

                Case Enum_SelectListMedium.KPD_TREE_00x00

                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00x00_SIFRA", mod_LANGUAGE.str_GridHeader_SIFRA, "", 60, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00x00_NAZIV", mod_LANGUAGE.str_GridHeader_NAZIV, "", 280, HAlign.Left, HAlign.Left, 1)

                Case Enum_SelectListMedium.KPD_TREE_00x00x0

                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00x00x0_SIFRA", mod_LANGUAGE.str_GridHeader_SIFRA, "", 60, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00x00x0_NAZIV", mod_LANGUAGE.str_GridHeader_NAZIV, "", 280, HAlign.Left, HAlign.Left, 1)

                Case Enum_SelectListMedium.GRUPE_ARTIKALA
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ga_name", mod_LANGUAGE.str_GridHeader_GRUPA_ARTIKALA, "", 180, HAlign.Left, HAlign.Left, 0)

                Case Enum_SelectListMedium.POSLOVNI_PROCESI
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Oznaka", mod_LANGUAGE.str_GridHeader_SIFRA, "", 40, HAlign.Left, HAlign.Left, 0)
                    mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "Name", mod_LANGUAGE.str_GridHeader_NAZIV, "", 300, HAlign.Left, HAlign.Left, 1)

                Case Else

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883010" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All four paging buttons share this handler. The helper gets the button's Name as text, so
    ''' renaming one of these controls changes which movement it causes.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try

            Dim sender_button As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, sender_button.Name)

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883022" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' OK, Cancel and the touch keyboard share one handler and are told apart by control name. This
    ''' mirrors the Enter and Escape handling in KeyDown.
    ''' </summary>
    Private Sub UltraButton_All_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click, UltraButton_Cancel.Click, UltraButton_Keyboard.Click
        Try


            Dim sender_button As Infragistics.Win.Misc.UltraButton
            sender_button = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case sender_button.Name

                Case "UltraButton_Keyboard"
                    ' The shared touch keyboard form starts empty and shows the list's keyboard
                    ' prompt. The result is read back from its keyboard_string once it closes.
                    memFrm_Touch_Keyboard_FULL.SetData("", 16, mod_LANGUAGE.str_frm_SelListMedium_KeyboardMsg)
                    memFrm_Touch_Keyboard_FULL.ShowDialog()

                    ' A keyboard closed without OK leaves the grid as it was.
                    If memFrm_Touch_Keyboard_FULL.DialogResult = Windows.Forms.DialogResult.OK Then

                        ' Text entered on the touch keyboard only moves the selection by start
                        ' text, even when filter mode is on. It also does not change lbl_search.
                        Select Case Me.enum_FormSelectMedData

                            Case Enum_SelectListMedium.SIROVINE
                                mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "si_ime", memFrm_Touch_Keyboard_FULL.keyboard_string)


                            Case Enum_SelectListMedium.TVRTKE

                                mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "tv_ime", memFrm_Touch_Keyboard_FULL.keyboard_string)


                            Case Enum_SelectListMedium.NARUCITELJI
                                mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "na_ime", memFrm_Touch_Keyboard_FULL.keyboard_string)


                            Case Enum_SelectListMedium.KONOBARI
                                mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "kn_name", memFrm_Touch_Keyboard_FULL.keyboard_string)


                            Case Enum_SelectListMedium.STOLOVI
                                mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "st_name", memFrm_Touch_Keyboard_FULL.keyboard_string)


                            Case Enum_SelectListMedium.ARTIKLI
                                mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "ar_naziv", memFrm_Touch_Keyboard_FULL.keyboard_string)

                            Case Enum_SelectListMedium.DOBAVLJACI
                                mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "do_name", memFrm_Touch_Keyboard_FULL.keyboard_string)

                            Case Enum_SelectListMedium.MJESTA_OTPREME
                                mod_ultra_grid_SelectRow_By_StartText(Me.UltraGrid_Main, "mo_oznaka", memFrm_Touch_Keyboard_FULL.keyboard_string)

                            Case Enum_SelectListMedium.CUSTOM_OPTIONS_ACTION


                        End Select


                    End If

                ' Like Enter, OK returns a result only when a row is active. Otherwise the form
                ' stays open.
                Case "UltraButton_OK"

                    ' PROBAJ VRATI ID I NAZIV KROZ specifican row za svaki FORM vracamo search Name
                    If Me.UltraGrid_Main.ActiveRow IsNot Nothing Then

                        sel_Row = Me.UltraGrid_Main.ActiveRow
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If

                ' Cancel closes the dialog and leaves sel_Row with whatever value it already had.
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

                Case Else

            End Select

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("883023" + vbNewLine + ex.ToString)
        End Try
    End Sub
End Class
