' Shows a modal picker for product classification codes in a grid, filters it by up to five levels
' of category codes, and returns the chosen grid row. The caller constructs the form, passes the
' code book to SetData to bind the full deepest-level table, and reads sel_Row after ShowDialog
' returns OK. Typing into the grid builds a search string that is applied as a RowFilter on the
' current DataView. The Filter dialog edits the five category filter pairs, which
' Redisplay_UltraGridMain_MAIN then uses to load a narrower table. Touch builds show on-screen
' buttons, while PC builds hide them and rely on F2, Enter and Escape.
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Modal selection form; a result is only meaningful when DialogResult is OK, which every accept
''' path sets only after sel_Row has been filled.
''' </summary>
Public Class frm_Rest_KPD_SIFRARNIK

    ''' <summary>
    ''' Code book supplied through SetData; every table the grid shows is taken from it, so it must
    ''' be set before any redisplay or search runs.
    ''' </summary>
    Public Var_KPD_Obj As cls_rest_KPD_SIFRARNIK
    ''' <summary>
    ''' Grid row chosen by Enter or the OK button; it is left unchanged on Cancel, so callers should
    ''' check DialogResult first.
    ''' </summary>
    Public sel_Row As UltraGridRow

    ''' <summary>
    ''' Text typed into the grid so far, used as a substring search; it is reset to empty whenever a
    ''' new table is bound.
    ''' </summary>
    Dim var_SEARCH_TEXT As String = ""

    ''' <summary>
    ''' Table currently bound to the grid, replaced each time Redisplay_UltraGridMain_SUB runs.
    ''' </summary>
    Dim Current_Display_DTable As DataTable
    ''' <summary>
    ''' DefaultView of the current table; sorting and the search RowFilter are applied to this view,
    ''' and it stays Nothing until a table has been bound.
    ''' </summary>
    Dim Current_Display_DView As DataView

    ''' <summary>
    ''' Code and name pairs for the five category filter levels; an empty code means that level is
    ''' not filtered, and any name stored with an empty code is ignored.
    ''' </summary>
    Dim var_filter_A_SIFRA As String = ""
    Dim var_filter_A_NAZIV As String = ""
    Dim var_filter_00_SIFRA As String = ""
    Dim var_filter_00_NAZIV As String = ""
    Dim var_filter_00x0_SIFRA As String = ""
    Dim var_filter_00x0_NAZIV As String = ""
    Dim var_filter_00x00_SIFRA As String = ""
    Dim var_filter_00x00_NAZIV As String = ""
    Dim var_filter_00x00x0_SIFRA As String = ""
    Dim var_filter_00x00x0_NAZIV As String = ""

    ''' <summary>
    ''' Code and name of each of the six levels of the active row, refreshed on every row activation
    ''' and shown in the lbl_sel_item labels.
    ''' </summary>
    Dim Cur_Sel_A_SIFRA As String
    Dim Cur_Sel_A_NAZIV As String
    Dim Cur_Sel_00_SIFRA As String
    Dim Cur_Sel_00_NAZIV As String
    Dim Cur_Sel_00x0_SIFRA As String
    Dim Cur_Sel_00x0_NAZIV As String
    Dim Cur_Sel_00x00_SIFRA As String
    Dim Cur_Sel_00x00_NAZIV As String
    Dim Cur_Sel_00x00x0_SIFRA As String
    Dim Cur_Sel_00x00x0_NAZIV As String
    Dim Cur_Sel_00x00x00_SIFRA As String
    Dim Cur_Sel_00x00x00_NAZIV As String


    '#################
    '#### LANGUAGE
    '#################
    '#TR - TRENUTNI JEZIK
    Public str_frm_KPD_Sifrarnik_Caption As String = "KLASIFIKACIJA PROIZVODA PO DJELATNOSTIMA REPUBLIKE HRVATSKE (KPD)"
    ''' <summary>
    ''' Captions are public fields that are applied to the controls once, in the constructor, so
    ''' changing them later has no visible effect until SetAllStaticStrings is called again.
    ''' </summary>
    Public str_frm_KPD_Sifrarnik_Description As String = "KPD je središnja klasifikacija proizvoda i statistički standard koji se koristi za prikupljanje i objavu podataka koji zahtijevaju razinu proizvoda te za međunarodnu razmjenu podataka."

    Public str_frm_KPD_Sifrarnik_LblStat_1 As String = "Kategorija 1:"
    Public str_frm_KPD_Sifrarnik_LblStat_2 As String = "Kategorija 2:"
    Public str_frm_KPD_Sifrarnik_LblStat_3 As String = "Kategorija 3:"
    Public str_frm_KPD_Sifrarnik_LblStat_4 As String = "Kategorija 4:"
    Public str_frm_KPD_Sifrarnik_LblStat_5 As String = "Kategorija 5:"
    Public str_frm_KPD_Sifrarnik_Foptions As String = "F2- Filter    ENTER - Odaberi    ESC - Odustani"

    Public str_frm_KPD_Sifrarnik_MsgBox_KPD_NOT_SELECTED As String = "Akcija nije dozvoljena. Odaberite KPS šifru iz liste!"

    ''' <summary>
    ''' Only styling, captions and filter labels are prepared here; the grid stays empty until
    ''' SetData supplies the code book.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()

            'DISPLAY GUI
            Display_GUI()

            'SET SEARCH TEXT
            var_SEARCH_TEXT = ""

            'SET STATIC STRINGS - LANGUAGE
            SetAllStaticStrings()

            ' All filters start empty at this point, so this call clears the filter labels.
            Redisplay_FilterData()

        Catch ex As Exception
            ' Errors in every handler are written to the error log and swallowed, so a failure
            ' leaves the form open in whatever state it had reached.
            mod_log_ErrorFileWrite("54968000" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Form-level keys: F2 opens the category filter, Enter accepts the active row, and Escape
    ''' cancels. Setting DialogResult on a modal form closes it.
    ''' </summary>
    Private Sub frm_Rest_KPD_SIFRARNIK_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode
                Case Keys.F2
                    Call UltraButton_Filter_Click(Nothing, Nothing)
                Case Keys.Enter
                    ' Enter with no active row does nothing, so the dialog stays open instead of
                    ' returning OK with an empty selection.
                    If UltraGrid_Main.ActiveRow IsNot Nothing Then
                        Me.sel_Row = UltraGrid_Main.ActiveRow
                        Me.DialogResult = System.Windows.Forms.DialogResult.OK
                    End If
                Case Keys.Escape
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the code book and binds its full deepest-level table without applying any category
    ''' filter, even if filter fields are already set.
    ''' </summary>
    Public Sub SetData(in_Obj As cls_rest_KPD_SIFRARNIK)
        Try
            Var_KPD_Obj = in_Obj
            Redisplay_UltraGridMain_SUB(Var_KPD_Obj.var_00x00x00_DataTable)
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each filter label shows "(code) name" when its code is set and is blanked otherwise. For
    ''' example, code "01" with name "X" gives "(01) X".
    ''' </summary>
    Public Sub Redisplay_FilterData()
        Try
            If var_filter_A_SIFRA <> "" Then
                lbl_filter_A.Text = "(" + var_filter_A_SIFRA + ")" + " " + var_filter_A_NAZIV
            Else
                lbl_filter_A.Text = ""
            End If

            If var_filter_00_SIFRA <> "" Then
                lbl_filter_00.Text = "(" + var_filter_00_SIFRA + ")" + " " + var_filter_00_NAZIV
            Else
                lbl_filter_00.Text = ""
            End If

            If var_filter_00x0_SIFRA <> "" Then
                lbl_filter_00x0.Text = "(" + var_filter_00x0_SIFRA + ")" + " " + var_filter_00x0_NAZIV
            Else
                lbl_filter_00x0.Text = ""
            End If

            If var_filter_00x00_SIFRA <> "" Then
                lbl_filter_00x00.Text = "(" + var_filter_00x00_SIFRA + ")" + " " + var_filter_00x00_NAZIV
            Else
                lbl_filter_00x00.Text = ""
            End If

            If var_filter_00x00x0_SIFRA <> "" Then
                lbl_filter_00x00x0.Text = "(" + var_filter_00x00x0_SIFRA + ")" + " " + var_filter_00x00x0_NAZIV
            Else
                lbl_filter_00x00x0.Text = ""
            End If

            ' Repeats the previous block on the same label, so the result matches running it once.
            If var_filter_00x00x0_SIFRA <> "" Then
                lbl_filter_00x00x0.Text = "(" + var_filter_00x00x0_SIFRA + ")" + " " + var_filter_00x00x0_NAZIV
            Else
                lbl_filter_00x00x0.Text = ""
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968003" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the table for the most specific filter that is set, checking the deepest level first,
    ''' and stops at the first match. For example, with both the A and 00x0 codes set, only the 00x0
    ''' lookup runs and the A code is not consulted. With no filter set, the full deepest-level
    ''' table is shown.
    ''' </summary>
    Public Sub Redisplay_UltraGridMain_MAIN()
        Try
            If var_filter_00x00x0_SIFRA <> "" Then
                Dim tmp_DTABLE As DataTable
                tmp_DTABLE = Var_KPD_Obj.Get_Sifrarnik_Datatable_BySifra_00x00x0(var_filter_00x00x0_SIFRA)
                Call Redisplay_UltraGridMain_SUB(tmp_DTABLE)
                Exit Sub
            End If

            If var_filter_00x00_SIFRA <> "" Then
                Dim tmp_DTABLE As DataTable
                tmp_DTABLE = Var_KPD_Obj.Get_Sifrarnik_Datatable_BySifra_00x00(var_filter_00x00_SIFRA)
                Call Redisplay_UltraGridMain_SUB(tmp_DTABLE)
                Exit Sub
            End If

            If var_filter_00x0_SIFRA <> "" Then
                Dim tmp_DTABLE As DataTable
                tmp_DTABLE = Var_KPD_Obj.Get_Sifrarnik_Datatable_BySifra_00x0(var_filter_00x0_SIFRA)
                Call Redisplay_UltraGridMain_SUB(tmp_DTABLE)
                Exit Sub
            End If

            If var_filter_00_SIFRA <> "" Then
                Dim tmp_DTABLE As DataTable
                tmp_DTABLE = Var_KPD_Obj.Get_Sifrarnik_Datatable_BySifra_00(var_filter_00_SIFRA)
                Call Redisplay_UltraGridMain_SUB(tmp_DTABLE)
                Exit Sub
            End If

            If var_filter_A_SIFRA <> "" Then
                Dim tmp_DTABLE As DataTable
                tmp_DTABLE = Var_KPD_Obj.Get_Sifrarnik_Datatable_BySifra_A(var_filter_A_SIFRA)
                Call Redisplay_UltraGridMain_SUB(tmp_DTABLE)
                Exit Sub
            End If

            Call Redisplay_UltraGridMain_SUB(Var_KPD_Obj.var_00x00x00_DataTable)
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968004" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Binds a new table and resets the search. The sort is applied to the DefaultView, which is
    ''' the grid's data source, so the grid lists rows in code order.
    ''' </summary>
    Public Sub Redisplay_UltraGridMain_SUB(in_DTable As DataTable)
        Try
            ' Any earlier typed search belongs to the old table, so it is dropped here and the
            ' header below shows only the row count.
            var_SEARCH_TEXT = ""

            Current_Display_DTable = in_DTable
            Current_Display_DView = Current_Display_DTable.DefaultView
            UltraGrid_Main.DataSource = Current_Display_DView
            Current_Display_DView.Sort = "col_00x00x00_SIFRA"
            ' DefaultView belongs to the table itself, so a search filter left from an earlier
            ' binding of the same table would otherwise still hide rows.
            Current_Display_DView.RowFilter = ""

            ' Selecting the first row triggers row activation where the grid raises it, which
            ' fills the selection labels for the new list.
            mod_ultra_grid_SelectRow_First(UltraGrid_Main)

            Call Redisplay_UltraGridMain_GRIDHEADER()
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968005" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Header text is the row count the grid shows after filtering, with the search text appended
    ''' while a search is active.
    ''' </summary>
    Public Sub Redisplay_UltraGridMain_GRIDHEADER()
        Try
            If var_SEARCH_TEXT = "" Then
                UltraGrid_Main.Text = str_frm_SelListMedium_BROJ_STAVCI_U_LISTI + " " + CStr(UltraGrid_Main.Rows.Count)
            Else
                UltraGrid_Main.Text = str_frm_SelListMedium_BROJ_STAVCI_U_LISTI + " " + CStr(UltraGrid_Main.Rows.Count) + "    " + str_PT_PRETRAGA + var_SEARCH_TEXT
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968006" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Pushes the caption fields into the form title, labels and key hint.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_frm_KPD_Sifrarnik_Caption
            lbl_main.Text = str_frm_KPD_Sifrarnik_Caption
            lbl_description.Text = str_frm_KPD_Sifrarnik_Description

            lbl_stat_1.Text = str_frm_KPD_Sifrarnik_LblStat_1
            lbl_stat_2.Text = str_frm_KPD_Sifrarnik_LblStat_2
            lbl_stat_3.Text = str_frm_KPD_Sifrarnik_LblStat_3
            lbl_stat_4.Text = str_frm_KPD_Sifrarnik_LblStat_4
            lbl_stat_5.Text = str_frm_KPD_Sifrarnik_LblStat_5

            lab_F_options.Text = str_frm_KPD_Sifrarnik_Foptions

        Catch ex As Exception
            mod_log_ErrorFileWrite("54968007" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared skin to every control, then chooses between the PC layout and the touch
    ''' layout based on the licensed program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            Call SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORMS_LABEL_DESCRIPTION(lbl_description)

            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_2)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_3)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_4)
            Call SET_GUI_FORMS_LABEL_STATIC(lbl_stat_5)

            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_A)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_00)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_00x0)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_00x00)
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_00x00x0)
            ' This repeats the previous call on the same label and restyles it the same way.
            Call SET_GUI_FORMS_LABEL_MAIN(lbl_filter_00x00x0)

            Call SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options)

            Call SET_GUI_FORMS_ULTRA_GRID(UltraGrid_Main)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Keyboard)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Filter)

            ' PC builds let the grid fill the form and hide all touch buttons, showing the F-key
            ' hint instead. Any other program type shows the buttons and hides the hint.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                UltraButton_OK.Visible = False
                UltraButton_Cancel.Visible = False
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                UltraButton_Keyboard.Visible = False
                UltraButton_Filter.Visible = False

                lab_F_options.Visible = True
            Else
                UltraButton_OK.Visible = True
                UltraButton_Cancel.Visible = True
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                UltraButton_Keyboard.Visible = True
                UltraButton_Filter.Visible = True

                lab_F_options.Visible = False
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968008" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the code and name of all six levels from the active row into the Cur_Sel fields and
    ''' shows them as "(code)  name". When there is no active row, all six labels are cleared. The
    ''' search also calls this directly with Nothing arguments so the labels follow the new filtered
    ''' list.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                UltraGrid_Main.ActiveRow.Selected = True

                ' The cells are read by column name, so the bound tables must contain all twelve
                ' columns even though only two are visible.
                Cur_Sel_A_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("A_SIFRA").Value)
                Cur_Sel_A_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("A_NAZIV").Value)
                Cur_Sel_00_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("col_00_SIFRA").Value)
                Cur_Sel_00_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("col_00_NAZIV").Value)
                Cur_Sel_00x0_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("col_00x0_SIFRA").Value)
                Cur_Sel_00x0_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("col_00x0_NAZIV").Value)
                Cur_Sel_00x00_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("col_00x00_SIFRA").Value)
                Cur_Sel_00x00_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("col_00x00_NAZIV").Value)
                Cur_Sel_00x00x0_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("col_00x00x0_SIFRA").Value)
                Cur_Sel_00x00x0_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("col_00x00x0_NAZIV").Value)
                Cur_Sel_00x00x00_SIFRA = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("col_00x00x00_SIFRA").Value)
                Cur_Sel_00x00x00_NAZIV = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("col_00x00x00_NAZIV").Value)

                lbl_sel_item_A.Text = "(" + Cur_Sel_A_SIFRA + ")  " + Cur_Sel_A_NAZIV
                lbl_sel_item_00.Text = "(" + Cur_Sel_00_SIFRA + ")  " + Cur_Sel_00_NAZIV
                lbl_sel_item_00x0.Text = "(" + Cur_Sel_00x0_SIFRA + ")  " + Cur_Sel_00x0_NAZIV
                lbl_sel_item_00x00.Text = "(" + Cur_Sel_00x00_SIFRA + ")  " + Cur_Sel_00x00_NAZIV
                lbl_sel_item_00x00x0.Text = "(" + Cur_Sel_00x00x0_SIFRA + ")  " + Cur_Sel_00x00x0_NAZIV
                lbl_sel_item_00x00x00.Text = "(" + Cur_Sel_00x00x00_SIFRA + ")  " + Cur_Sel_00x00x00_NAZIV
            Else
                lbl_sel_item_A.Text = ""
                lbl_sel_item_00.Text = ""
                lbl_sel_item_00x0.Text = ""
                lbl_sel_item_00x00.Text = ""
                lbl_sel_item_00x00x0.Text = ""
                lbl_sel_item_00x00x00.Text = ""
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968009" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Every column is first handed to the shared helper named for hiding them and blocking edits.
    ''' After that, only the deepest level's code and name columns are set up for display, while the
    ''' other level columns stay in the data for AfterRowActivate.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' The band caption is hidden, but column headers stay visible, so the grid's own Text
            ' line carries the row count.
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00x00x00_SIFRA", str_GridHeader_SIFRA, "", CStr(70), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "col_00x00x00_NAZIV", str_GridHeader_NAZIV, "", CStr(460), Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968010" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Printable characters extend the search and rerun it at once. Control characters such as
    ''' Backspace are skipped here and handled in KeyUp.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            If Char.IsControl(e.KeyChar) = False Then
                var_SEARCH_TEXT = var_SEARCH_TEXT + e.KeyChar.ToString

                Call Grid_START_SEARCH_MAIN(var_SEARCH_TEXT)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968011" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Backspace removes the last search character and reruns the search. For example, "01a"
    ''' becomes "01". When the search text is already empty, nothing happens, so the Substring call
    ''' never gets a negative length.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyUp(sender As Object, e As KeyEventArgs) Handles UltraGrid_Main.KeyUp
        Try
            Select Case e.KeyValue
                Case Keys.Back
                    If var_SEARCH_TEXT <> "" Then
                        var_SEARCH_TEXT = var_SEARCH_TEXT.Substring(0, var_SEARCH_TEXT.Length - 1)

                        Call Grid_START_SEARCH_MAIN(var_SEARCH_TEXT)
                    End If
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968012" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Filters the current view to rows whose deepest-level code or name contains the text
    ''' anywhere. It needs a bound view, so before SetData the assignment throws and only a log
    ''' entry results.
    ''' </summary>
    Public Sub Grid_START_SEARCH_MAIN(search_text As String)
        Try
            ' Single quotes are doubled so the text stays inside the quoted literal of the filter
            ' expression, and wildcard and bracket characters are then bracketed. For example,
            ' a'b% becomes a''b[%], giving LIKE '%a''b[%]%'.
            Dim safe_search_text As String = Escape_Like_Text(Replace(search_text, "'", "''"))
            ' An empty search text gives LIKE '%%', which matches every row whose code or name is
            ' not null.
            Current_Display_DView.RowFilter = "[col_00x00x00_SIFRA] LIKE '%" + safe_search_text + "%' or [col_00x00x00_NAZIV] LIKE '%" + safe_search_text + "%'"
            Redisplay_UltraGridMain_GRIDHEADER()

            UltraGrid_Main_AfterRowActivate(Nothing, Nothing)
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968013" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps each DataColumn expression wildcard (* and %) and each bracket in brackets so it is
    ''' matched literally. For example, "5*" becomes "5[*]" and "]" becomes "[]]". All other
    ''' characters, including the already doubled quotes, pass through unchanged.
    ''' </summary>
    Private Function Escape_Like_Text(in_text As String) As String
        Dim sb As New System.Text.StringBuilder()
        For Each c As Char In in_text
            If c = "*"c OrElse c = "%"c OrElse c = "["c OrElse c = "]"c Then
                sb.Append("[").Append(c).Append("]")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString()
    End Function

    '##########################
    '### GUI DIO - END
    '##########################
    '##############################
    '##############################
    '### EVENT HANDLING - START
    '##############################
    '##############################

    '#############################
    '### CRUD - EVENT HANDLING
    '#############################

    Private Sub UltraButton_OK_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click
        ' Touch counterpart of the Enter key. With no active row, it shows an error message and
        ' keeps the dialog open.
        Dim f_msgbox As frm_Pub_MESSAGEBOX_TIMER

        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                ' sel_Row is set before DialogResult because setting DialogResult ends ShowDialog,
                ' and the caller reads sel_Row right after.
                Me.sel_Row = UltraGrid_Main.ActiveRow
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Else
                f_msgbox = New frm_Pub_MESSAGEBOX_TIMER(str_frm_KPD_Sifrarnik_MsgBox_KPD_NOT_SELECTED, Enum_MessageBox.MSG_ERROR)
                f_msgbox.ShowDialog()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968014" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Touch counterpart of the Escape key; sel_Row is left as it was.
    ''' </summary>
    Private Sub UltraButton_Cancel_Click(sender As Object, e As EventArgs) Handles UltraButton_Cancel.Click
        Try
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968015" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '#########################################
    '##### GUI BUTTONS (UP/DOWN) - START
    '#########################################

    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_page_up.Click
        ' One handler serves all four navigation buttons. The sender's Name is what tells the
        ' helper which move to make, so renaming a button changes what it does.
        Dim tmp_CTL As Infragistics.Win.Misc.UltraButton

        Try
            tmp_CTL = sender

            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tmp_CTL.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968016" & vbCrLf & ex.ToString)
        End Try
    End Sub

    '#########################################
    '##### GUI BUTTONS (UP/DOWN) - END
    '#########################################
    '##########################
    '### FILTER FUNCTIONS
    '#########################

    Private Sub UltraButton_Keyboard_Click(sender As Object, e As EventArgs) Handles UltraButton_Keyboard.Click
        Try
            memFrm_Touch_Keyboard_FULL.SetData("", 20, str_frm_SelListMediumEdit_KeyboardMsg)
            memFrm_Touch_Keyboard_FULL.ShowDialog()

            ' Cancelling the keyboard leaves both the search text and the current filter
            ' unchanged.
            If memFrm_Touch_Keyboard_FULL.DialogResult = System.Windows.Forms.DialogResult.OK Then
                var_SEARCH_TEXT = memFrm_Touch_Keyboard_FULL.keyboard_string

                Call Grid_START_SEARCH_MAIN(memFrm_Touch_Keyboard_FULL.keyboard_string)
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968017" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the five filter pairs into the category dialog and shows it. Only on OK are the
    ''' edited pairs copied back, the grid reloaded for the most specific level, and the labels
    ''' refreshed. Cancel leaves every filter as it was.
    ''' </summary>
    Private Sub UltraButton_Filter_Click(sender As Object, e As EventArgs) Handles UltraButton_Filter.Click
        Dim tmp_usr_form As frm_Rest_KPD_KATEGORIJE

        Try
            tmp_usr_form = New frm_Rest_KPD_KATEGORIJE()
            ' The dialog receives the shared code book variable rather than this form's
            ' Var_KPD_Obj.
            tmp_usr_form.Var_KPD_Obj = varPub_KPS_Sifrarnik

            tmp_usr_form.var_filter_A_SIFRA = var_filter_A_SIFRA
            tmp_usr_form.var_filter_A_NAZIV = var_filter_A_NAZIV
            tmp_usr_form.var_filter_00_SIFRA = var_filter_00_SIFRA
            tmp_usr_form.var_filter_00_NAZIV = var_filter_00_NAZIV
            tmp_usr_form.var_filter_00x0_SIFRA = var_filter_00x0_SIFRA
            tmp_usr_form.var_filter_00x0_NAZIV = var_filter_00x0_NAZIV
            tmp_usr_form.var_filter_00x00_SIFRA = var_filter_00x00_SIFRA
            tmp_usr_form.var_filter_00x00_NAZIV = var_filter_00x00_NAZIV
            tmp_usr_form.var_filter_00x00x0_SIFRA = var_filter_00x00x0_SIFRA
            tmp_usr_form.var_filter_00x00x0_NAZIV = var_filter_00x00x0_NAZIV

            ' The dialog's labels are refreshed after its fields are filled, so it opens showing
            ' the current filters.
            tmp_usr_form.Redisplay_FilterData()
            tmp_usr_form.ShowDialog()

            If tmp_usr_form.DialogResult = System.Windows.Forms.DialogResult.OK Then
                var_filter_A_SIFRA = tmp_usr_form.var_filter_A_SIFRA
                var_filter_A_NAZIV = tmp_usr_form.var_filter_A_NAZIV
                var_filter_00_SIFRA = tmp_usr_form.var_filter_00_SIFRA
                var_filter_00_NAZIV = tmp_usr_form.var_filter_00_NAZIV
                var_filter_00x0_SIFRA = tmp_usr_form.var_filter_00x0_SIFRA
                var_filter_00x0_NAZIV = tmp_usr_form.var_filter_00x0_NAZIV
                var_filter_00x00_SIFRA = tmp_usr_form.var_filter_00x00_SIFRA
                var_filter_00x00_NAZIV = tmp_usr_form.var_filter_00x00_NAZIV
                var_filter_00x00x0_SIFRA = tmp_usr_form.var_filter_00x00x0_SIFRA
                var_filter_00x00x0_NAZIV = tmp_usr_form.var_filter_00x00x0_NAZIV

                ' Reloading the grid also clears the typed search, because a new table is bound.
                Call Redisplay_UltraGridMain_MAIN()
                Call Redisplay_FilterData()
            End If
        Catch ex As Exception
            mod_log_ErrorFileWrite("54968018" & vbCrLf & ex.ToString)
        Finally
            ' The dialog is created per click and disposed here even when an error occurred. The
            ' Nothing check covers a failure in the constructor, before the variable was assigned.
            If tmp_usr_form IsNot Nothing Then tmp_usr_form.Dispose()
        End Try
    End Sub

End Class
