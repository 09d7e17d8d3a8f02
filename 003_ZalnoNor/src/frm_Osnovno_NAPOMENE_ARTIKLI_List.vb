''' <summary>
''' Shows a list of articles from a DataTable handed in through SetData, sorted by ar_naziv, and
''' opens a notes dialog for the chosen article. Typed characters search that list. When
''' varConfig_ADVANCED_SEARCH is on, they build up the text in lbl_search, which narrows a RowFilter
''' on the shared DataView. Otherwise each key only moves the selection to a matching row. SetData
''' must run before any search or notes action, because those use Var_CurrentDataView and the bound
''' grid rows. After the notes dialog closes, the count it reports is written back into the BrNap
''' cell of the same grid row.
''' </summary>
Public Class frm_Osnovno_NAPOMENE_ARTIKLI_List

    Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' lbl_search holds the accumulated advanced-search text, so it must start empty for
            ' the first keypress to build from nothing.
            lbl_search.Text = ""
            ' Styling runs before the captions are set. An exception in either step is only
            ' logged, so the form is still constructed.
            Call Display_GUI()
            Call SetAllStaticStrings()
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091200" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_touch_screen_grupe_artikala_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        Try
            ' Keyboard shortcuts for the same actions as the touch buttons: F4 opens notes for the
            ' active row, F10 the calculator, F11 clears the search, and Escape closes the form.
            Select Case e.KeyCode
                Case Keys.F4   '1
                    Call StartOption_LISTA_NAPOMENA()
                Case Keys.F10     '2   ' DODATNO DUGME - CALCULATOR.
                    '==================================
                    Call memFrm_Calculator.ShowDialog()
                    Exit Sub
                Case Keys.F11   '3
                    Call StartOption_PONISTI_PRETRAGU()
                Case Keys.Escape
                    ' Escape returns OK while the Cancel button returns Cancel, so a caller can
                    ' tell the two ways of closing apart.
                    Me.DialogResult = DialogResult.OK
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091202" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SetAllStaticStrings()
        Try
            Me.Text = frm_admin_NapArtList_LblMain
            lbl_main.Text = frm_admin_NapArtList_LblMain
            UltraButton_LISTA_NAPOMENA.Text = str_Btn_LISTA_NAPOMENA

            lbl_stat1.Text = str_PT_PRETRAGA
            lab_F_options.Text = frm_admin_NapArtList_Foptions
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091203" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' This view is shared by the grid binding, the search filter and the row count in the caption.
    ''' </summary>
    Public Var_CurrentDataView As DataView
    Public Var_CurrentDataTable As DataTable
    Public Sub SetData(in_dtable As DataTable)
        Try
            Var_CurrentDataTable = in_dtable
            ' DefaultView belongs to the passed table, so the sort and any later RowFilter are
            ' applied to that table's default view, not to a private copy.
            Var_CurrentDataView = Var_CurrentDataTable.DefaultView
            ' Sorting on ar_naziv matches the column that both search modes look in.
            Var_CurrentDataView.Sort = "ar_naziv"
            UltraGrid_Main.DataSource = Var_CurrentDataView
            ' The caption count is taken at binding time, before any filter is applied.
            UltraGrid_Main.Text = frm_admin_NapArtList_gridCaption & " " & Var_CurrentDataView.Count
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091204" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '######################################################################################################################################
    'V.2.0. DISPLAY GUI
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor
            '************************************
            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_search)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)
            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_LISTA_NAPOMENA)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            '**********************************************************
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            ' VISIBILITY
            If (varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC) Then
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_LISTA_NAPOMENA.Visible = False
                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                '
                lab_F_options.Visible = True
            Else     ' AUTOMAT TYPE  
                UltraButton_LISTA_NAPOMENA.Visible = True
                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                lab_F_options.Visible = False
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091205" & vbNewLine & ex.ToString)
        End Try
    End Sub


    '######################################################################################################################################
    'V.3.0. GRID AFTER ROW ACTIVATE
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selecting the newly active row keeps the highlight in step with keyboard and
            ' navigation-button movement.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091213" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '######################################################################################################################################
    'V.1.0. FORMIRANJE KOLONA NA ULTRAGRID-u
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Every column is first passed through the hide-and-lock helper. The five calls below
            ' then set the header, width, alignment and position of the columns this list uses.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_NAZIV_ARTIKLA, "", 150, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_cijena", str_GridHeader_CIJENA, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "syak_name", str_GridHeader_KATEGORIJA, "", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "BrNap", str_GridHeader_BR_NAP, "", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 4)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091214" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '######################################################################################################################################
    'V.4.0. SEARCH 
    Public Sub Grid_START_SEARCH_MAIN(search_text As String)
        Try
            If (varConfig_ADVANCED_SEARCH = True) Then
                Dim filter_text As New System.Text.StringBuilder
                ' A Nothing search text is treated as empty. The loop escapes the text for a
                ' DataView LIKE expression: [ ] * % are wrapped in brackets so they match
                ' literally, and a single quote is doubled so it cannot end the string literal.
                ' For example, 50% becomes 50[%].
                For Each one_char As Char In If(search_text, "")
                    Select Case one_char
                        Case "["c, "]"c, "*"c, "%"c
                            filter_text.Append("[").Append(one_char).Append("]")
                        Case "'"c
                            filter_text.Append("''")
                        Case Else
                            filter_text.Append(one_char)
                    End Select
                Next
                ' The pattern matches anywhere in the name. For "50%", the filter is ar_naziv
                ' LIKE'%50[%]%'. Empty text gives LIKE'%%', which matches any name, so this is
                ' also how the search is cleared.
                Var_CurrentDataView.RowFilter = "ar_naziv LIKE'%" & filter_text.ToString() & "%'"
                ' Here the count is read from the grid's rows after the filter, so it reflects
                ' only the matching articles.
                UltraGrid_Main.Text = frm_admin_listSmall_gridCaption_ARTIKLI & " " & UltraGrid_Main.Rows.Count
            Else
                ' In simple mode nothing is filtered; the helper only moves the selection to a row
                ' whose ar_naziv begins with the text.
                mod_ultra_grid_SelectRow_By_StartText(UltraGrid_Main, "ar_naziv", search_text)
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091216" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            If (varConfig_ADVANCED_SEARCH = True) Then
                ' Control characters such as Backspace are skipped here; Backspace is handled in
                ' KeyUp instead.
                If Not Char.IsControl(e.KeyChar) Then
                    lbl_search.Text = lbl_search.Text & e.KeyChar.ToString()
                    Call Grid_START_SEARCH_MAIN(lbl_search.Text)
                End If
            Else
                ' In simple mode every keypress, control characters included, is passed on as a
                ' single character to jump to the first matching row.
                mod_ultra_grid_SelectRow_ByFirstLetter(UltraGrid_Main, "ar_naziv", CStr(e.KeyChar))
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091217" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraGrid_Main_KeyUp(sender As Object, e As KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            If (varConfig_ADVANCED_SEARCH = True) Then
                Select Case e.KeyValue
                    ' KeyValue 8 is Backspace. It removes the last search character and filters
                    ' again.
                    Case 8  'backspace
                        ' Without this check, Substring on an empty string would get a length of
                        ' -1 and throw.
                        If Not lbl_search.Text = "" Then
                            lbl_search.Text = lbl_search.Text.Substring(0, lbl_search.Text.Length - 1)
                            Call Grid_START_SEARCH_MAIN(lbl_search.Text)
                        End If
                End Select
            End If
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091218" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '######################################################################################################################################
    'V.4.0. NAVIGACIONA DUGMAD (UP, DOWN, PG-UP, ...)
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_up.Click
        Try
            ' The helper picks the movement direction from the button's name, so these four names
            ' must stay as they are.
            Dim OneBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, OneBtn.Name)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091207" & vbNewLine & ex.ToString)
        End Try
    End Sub
    '######################################################################################################################################
    'V.5.0. OTHER BUTTONS CLICK 
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As EventArgs) Handles UltraButton_LISTA_NAPOMENA.Click, UltraButton_Cancel.Click
        Try
            Dim OneBtn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch is by the control's name string, so renaming either button in the designer
            ' would silently stop its action.
            Select Case OneBtn.Name
                Case "UltraButton_LISTA_NAPOMENA"
                    Call StartOption_LISTA_NAPOMENA()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091208" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '######################################################################################################################################
    'V.3.0. START OPTION LISTA NAPOMENA
    Public Sub StartOption_LISTA_NAPOMENA()
        Try
            Dim ar_GridRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            '====================================================================================================
            If (UltraGrid_Main.ActiveRow Is Nothing) Then
                Exit Sub    ' ne možeš uređivati artikal, zato što nemaš nijedan artikal.
            End If
            '==================================================================================
            ar_GridRow = UltraGrid_Main.ActiveRow

            '*************************************************
            Dim os_ARTIKLI_item As New cls_osn_ARTIKAL_Item
            os_ARTIKLI_item.ID = mod_convert_data_DB_To_APP_Get_INTEGER(ar_GridRow.Cells("ar_id_pk").Value)
            os_ARTIKLI_item.SIFRA1 = mod_convert_data_DB_To_APP_Get_INTEGER(ar_GridRow.Cells("ar_sifra").Value)
            os_ARTIKLI_item.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(ar_GridRow.Cells("ar_jmj").Value)
            os_ARTIKLI_item.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(ar_GridRow.Cells("ar_naziv").Value)
            os_ARTIKLI_item.Cijena = mod_convert_data_DB_To_APP_Get_INTEGER(ar_GridRow.Cells("ar_cijena").Value)
            os_ARTIKLI_item.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(ar_GridRow.Cells("syak_name").Value)
            '======================================================================================================

            Dim in_dt_NAPOMENE_ARTIKAL As System.Data.DataTable = var_DatabaseObject.DBase_Get_NARUDZBE_NAPOMENE_BY_ARTIKAL_ID(os_ARTIKLI_item.ID)
            '=================================================================================
            Dim frm_art_nap As New frm_Osnovno_NAPOMENE_ARTIKAL_NAPOMENE_List()
            Call frm_art_nap.SetData(in_dt_NAPOMENE_ARTIKAL, os_ARTIKLI_item)
            ' The dialog is modal, so the line below runs only after the user closes it.
            frm_art_nap.ShowDialog()
            '======================================================================================================
            ar_GridRow.Cells("BrNap").Value = frm_art_nap.V_napomena_Count
        Catch ex As Exception
            ' Unlike the other handlers, a failure here is also shown to the user, through a
            ' message text derived from the exception by mod_public_Get_DBase_ErrorMessage.
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091215" & vbNewLine & ex.ToString)
            '**********************************************************
            Dim presentation_DB_Error_Message As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)
            '**********************************************************
            Dim frm As New frm_Pub_MESSAGEBOX(presentation_DB_Error_Message, Enum_MessageBox.MSG_ERROR)
            frm.ShowDialog()
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite(ex.ToString)
            '**********************************************************
        End Try
    End Sub

    '######################################################################################################################################
    'V.4.0. START OPTION PONISTI PRETRAGU
    Public Sub StartOption_PONISTI_PRETRAGU()
        Try
            ' Clearing the text and re-running the search removes the filter in advanced mode. In
            ' simple mode it passes empty text to the start-text selection helper.
            lbl_search.Text = ""
            Call Grid_START_SEARCH_MAIN(lbl_search.Text)
        Catch ex As Exception
            Call mod_LOG_ERRORS.mod_log_ErrorFileWrite("43091219" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
