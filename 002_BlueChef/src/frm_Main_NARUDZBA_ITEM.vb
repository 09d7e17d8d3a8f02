' Shows the line items of one order in a grid. The user can filter the items by whether they have
' a ready time, toggle a selection on pending items, and confirm. On confirmation the selected
' items are stamped with the current time and handed to a wait form to be saved. After
' construction the caller must call SetData before showing the form: it copies the item table,
' adds the Sel and Sel_Val columns, binds the grid to the copy's default view and applies the
' pending filter. Selection state lives in Sel_Val, and the Sel button colours mirror it. Every
' handler logs failures with its own numeric code and shows a message box instead of rethrowing.
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel
Imports Infragistics.Win

Public Class frm_Main_NARUDZBA_ITEM
    ''' <summary>
    ''' The order passed to SetData. It is read for header labels, counts, the in-use flag and the
    ''' open bill id used by StartOptions_OK, and it stays Nothing until SetData runs.
    ''' </summary>
    Private Cur_Obj As cls_NARUDZBA_ITEM_GUI
    ''' <summary>
    ''' A copy of the order's item table, so the added selection columns and filtering never touch
    ''' the table held by Cur_Obj.
    ''' </summary>
    Private cur_DTable As DataTable
    ''' <summary>
    ''' Default view of cur_DTable and the grid's data source. Its RowFilter decides both what the
    ''' grid shows and which rows StartOptions_OK walks.
    ''' </summary>
    Private cur_DView As DataView

#Region "INIT 1"
    ''' <summary>
    ''' Only styles the controls and sets captions; no data is bound yet. Because errors are caught
    ''' here, the constructor returns normally even if styling failed.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            'SET GUI
            Call Display_GUI()
            'LANGUAGE
            Call SetAllStaticStrings()
        Catch ex As Exception
            ' Each handler in this form logs with its own code, so a log entry points back to the
            ' method that failed.
            Call mod_LOG.mod_log_ErrorFileWrite("1414000" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub
#End Region

#Region "MULTIL"
    ''' <summary>
    ''' Copies the localized caption strings onto the form and its static labels. It can be called
    ''' again to refresh them.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try
            Me.Text = str_CAP_DETALJI_NARUDZBE
            lbl_main.Text = str_CAP_DETALJI_NARUDZBE
            lbl_stat_1.Text = str_PT_NARUDZBA
            lbl_stat_2.Text = str_PT_VRIJEME
            lbl_stat_3.Text = str_PT_STOL
            lbl_stat_4.Text = str_PT_KONOBAR
            '
            lbl_stat_5.Text = str_PT_BROJ_STAVKI
            lbl_stat_6.Text = str_PT_ISPORUCENO
            lbl_stat_7.Text = str_PT_U_CEKANJU
            '
            lbl_stat_8.Text = str_PT_STATUS

        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414001" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub
#End Region

#Region "SET DATA"
    ''' <summary>
    ''' Must run after the constructor and before the form is shown. The grid's layout and row
    ''' handlers depend on the Sel and Sel_Val columns added here.
    ''' </summary>
    Public Sub SetData(In_Obj As cls_NARUDZBA_ITEM_GUI)
        Try
            Cur_Obj = In_Obj
            '
            cur_DTable = Cur_Obj.Var_STAVKE_DTable.Copy
            ' Sel is only the visible button column and is left as DBNull. Sel_Val holds the real
            ' selection and starts False, so every row begins unselected. The click and select-all
            ' routines read Sel_Val, never Sel.
            cur_DTable.Columns.Add("Sel", Type.GetType("System.Boolean"))
            cur_DTable.Columns.Add("Sel_Val", Type.GetType("System.Boolean"))
            For Each mrow As DataRow In cur_DTable.Rows
                mrow("Sel") = DBNull.Value
                mrow("Sel_Val") = False
            Next
            ' Filters are applied to this view rather than to the table, so switching filters
            ' never removes rows or their Sel_Val state.
            cur_DView = cur_DTable.DefaultView
            '
            If Cur_Obj.var_IS_USED = False Then
                lbl_status.Text = str_CAP_SLOBODNO
                lbl_status.ForeColor = var_Color_Form_Label_Narudzba_Slobodno_ForeColor
            Else
                lbl_status.Text = str_CAP_KORISTI_SE
                lbl_status.ForeColor = var_Color_Form_Label_Narudzba_Koristi_Se_ForeColor
            End If

            lbl_narudzba.Text = Cur_Obj.var_NARUDZBA_BROJ
            lbl_stol.Text = Cur_Obj.var_STOL_NAME
            ' The order time is shown as 24-hour hours and minutes.
            lbl_vrijeme.Text = Cur_Obj.var_VRIJEME.ToString("HH:mm")
            lbl_konobar.Text = Cur_Obj.var_KONOBAR_NAME
            '
            lbl_count_total.Text = Cur_Obj.var_Count_UKUPNO
            lbl_count_isporuceno.Text = Cur_Obj.var_Count_ISPORUCENO
            lbl_count_cekanje.Text = Cur_Obj.var_Count_U_PRIPREMI

            ' Binding raises the grid's InitializeLayout and InitializeRow events, which hide
            ' columns, add the Sel button and colour each row.
            UltraGrid_Main.DataSource = cur_DView
            '
            ' AKO NEMA PRIPREMI VIDLJIIVOST NA FALSE
            If Cur_Obj.var_Count_U_PRIPREMI = 0 Then
                UltraButton_Select_ALL.Visible = False
                UltraButton_Unselect_ALL.Visible = False
                UltraButton_Filter_ALL.Visible = False
                UltraButton_Filter_DONE.Visible = False
                UltraButton_Filter_PROGRESS.Visible = False
                UltraButton_OK.Visible = False
            End If
            '
            StartOptions_FILTER_NA_CEKANJU()
            '
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414002" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub
#End Region

#Region "GUI"
    ''' <summary>
    ''' Applies the shared styling helpers to the form, labels, grid and buttons. The constructor
    ''' calls it before the captions are set.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            ' BackGroundColor
            Me.BackColor = pub_color_Form_BackColor
            '
            Call SET_GUI_FORM_LABEL_HEADLINE(lbl_main)
            Call SET_GUI_FORM_LABEL_STATIC(lbl_stat_1)
            Call SET_GUI_FORM_LABEL_STATIC(lbl_stat_2)
            Call SET_GUI_FORM_LABEL_STATIC(lbl_stat_3)
            Call SET_GUI_FORM_LABEL_STATIC(lbl_stat_4)
            Call SET_GUI_FORM_LABEL_STATIC(lbl_stat_5)
            Call SET_GUI_FORM_LABEL_STATIC(lbl_stat_8)
            '
            Call SET_GUI_FORM_LABEL_MAIN(lbl_narudzba)
            Call SET_GUI_FORM_LABEL_MAIN(lbl_status)
            Call SET_GUI_FORM_LABEL_MAIN(lbl_stol)
            Call SET_GUI_FORM_LABEL_MAIN(lbl_vrijeme)
            Call SET_GUI_FORM_LABEL_MAIN(lbl_konobar)
            Call SET_GUI_FORM_LABEL_MAIN(lbl_count_total)
            ' lbl_stat_5 was already styled as a static label above. This later call runs second,
            ' so its settings win wherever the two helpers overlap.
            Call SET_GUI_FORM_LABEL_MAIN(lbl_stat_5)
            ' The delivered and waiting count/caption pairs use their own helpers rather than the
            ' main label style.
            Call SET_GUI_FORM_LABEL_ISPORUCENO(lbl_count_isporuceno)
            Call SET_GUI_FORM_LABEL_ISPORUCENO(lbl_stat_6)
            Call SET_GUI_FORM_LABEL_U_CEKANJU(lbl_count_cekanje)
            Call SET_GUI_FORM_LABEL_U_CEKANJU(lbl_stat_7)
            '
            Call SET_GUI_FORM_ULTRA_GRID(UltraGrid_Main)
            '
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Filter_ALL)
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Filter_DONE)
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Filter_PROGRESS)
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Select_ALL)
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Unselect_ALL)
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_OK)
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_Cancel)
            '
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORM_ULTRA_BUTTON(UltraButton_page_down)
            '
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414003" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub
#End Region

#Region "GRID"
    ''' <summary>
    ''' Selects the activated row and builds the selection highlight from that row's fore colour.
    ''' UltraGridMain_Set_RowColor sets that colour by pending or done state, so the highlight
    ''' follows the row's state.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            '
            UltraGrid_Main.ActiveRow.Selected = True
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = UltraGrid_Main.ActiveRow.Appearance.ForeColor
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414004" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Hides all columns first, then shows and formats six of them through the helper (column,
    ''' header, format, width, alignments, position 1 to 6). Sel goes at position 7 after them.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            Call mod_ULTRA_GRID.mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Appearance.FontData.Bold = DefaultableBoolean.False

            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.False
            '
            UltraGrid_Main.DisplayLayout.Override.RowSpacingAfter = 3
            UltraGrid_Main.DisplayLayout.Override.RowSpacingBefore = 3
            UltraGrid_Main.DisplayLayout.Override.DefaultRowHeight = 40
            UltraGrid_Main.DisplayLayout.Override.CellAppearance.TextVAlign = VAlign.Middle
            '
            Call mod_ULTRA_GRID.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_naziv", str_GridHeader_ARTIKAL, "", 140, HAlign.Left, HAlign.Left, 1)
            Call mod_ULTRA_GRID.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "ar_jmj", str_GridHeader_JMJ, "", 30, HAlign.Right, HAlign.Right, 2)
            Call mod_ULTRA_GRID.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_kolicina", str_GridHeader_KOL, "N2", 50, HAlign.Right, HAlign.Right, 3)
            Call mod_ULTRA_GRID.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_nar_napomena", str_GridHeader_DOZ_NAPOMENA, "", 120, HAlign.Left, HAlign.Left, 4)
            Call mod_ULTRA_GRID.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_nar_vrijeme_izdavanja", str_GridHeader_IZDANO, "HH:mm", 50, HAlign.Right, HAlign.Right, 5)
            Call mod_ULTRA_GRID.mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "wkss_nar_vrijeme_spremnosti", str_GridHeader_GOTOVO, "HH:mm", 50, HAlign.Right, HAlign.Right, 6)
            '
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_description").CellAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").CellAppearance.FontData.SizeInPoints = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("nz_broj_dnevni").CellAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.SizeInPoints = 12
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.FontData.SizeInPoints = 12
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").CellAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_izdavanja").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_spremnosti").CellAppearance.FontData.SizeInPoints = 10
            '
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Sel_Val").Hidden = True
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Sel").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Sel").Header.Caption = ""
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Sel").Header.VisiblePosition = 7
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Sel").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Sel").Style = ColumnStyle.Button
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("Sel").ButtonDisplayStyle = ButtonDisplayStyle.Always
            '
            Call UltraGridMain_Set_RowColor()
            '
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414005" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each bound row. Pending rows get a Sel button coloured from Sel_Val. Rows that
    ''' already have a ready time have the Sel cell hidden, so they cannot be toggled.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles UltraGrid_Main.InitializeRow
        Try
            '
            Dim cur_vrijeme_spremnosti As Date = mod_convert_data_DB_To_APP_Get_DATE(e.Row.Cells("wkss_nar_vrijeme_spremnosti").Value)
            Dim sel_val As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(e.Row.Cells("Sel_Val").Value)
            '
            If cur_vrijeme_spremnosti.Year = 1 Then
                If sel_val Then
                    e.Row.Cells("Sel").ButtonAppearance.BackColor = pub_color_Form_UltraGrid_Button_SELECTED
                    e.Row.Cells("Sel").ButtonAppearance.ForeColor = pub_color_Form_UltraGrid_Button_SELECTED
                Else
                    e.Row.Cells("Sel").ButtonAppearance.BackColor = pub_color_Form_UltraGrid_Button_UNSELECTED
                    e.Row.Cells("Sel").ButtonAppearance.ForeColor = pub_color_Form_UltraGrid_Button_UNSELECTED
                End If
            Else
                ' The yellow is set just before the cell is hidden, so it only shows if the cell
                ' is made visible again.
                e.Row.Cells("Sel").ButtonAppearance.BackColor = Color.Yellow
                e.Row.Cells("Sel").Hidden = True
            End If

        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414006" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Toggles Sel_Val on the clicked row and recolours its button. For example, the first click
    ''' turns False into True with the selected colour, and a second click turns it back. Done rows
    ''' have no visible Sel, so only pending rows reach here.
    ''' </summary>
    Private Sub UltraGrid_Main_ClickCellButton(sender As Object, e As CellEventArgs) Handles UltraGrid_Main.ClickCellButton
        Try
            '
            e.Cell.Row.Selected = True
            e.Cell.Row.Activate()
            '
            Dim sel_val As Boolean = mod_convert_data_DB_To_APP_Get_BOOLEAN(e.Cell.Row.Cells("Sel_Val").Value)
            '
            If sel_val = False Then
                e.Cell.Row.Cells("Sel_Val").Value = True
                e.Cell.Row.Cells("Sel").ButtonAppearance.BackColor = pub_color_Form_UltraGrid_Button_SELECTED
                e.Cell.Row.Cells("Sel").ButtonAppearance.ForeColor = pub_color_Form_UltraGrid_Button_SELECTED
            Else
                e.Cell.Row.Cells("Sel_Val").Value = False
                e.Cell.Row.Cells("Sel").ButtonAppearance.BackColor = pub_color_Form_UltraGrid_Button_UNSELECTED
                e.Cell.Row.Cells("Sel").ButtonAppearance.ForeColor = pub_color_Form_UltraGrid_Button_UNSELECTED
            End If
            '
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414007" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Walks only the rows the grid currently shows. Pending rows get the U_CEKANJU colour and the
    ''' rest get the ISPORUCENO colour, both as fore colour. AfterRowActivate later reuses that fore
    ''' colour as the selection highlight.
    ''' </summary>
    Private Sub UltraGridMain_Set_RowColor()
        Try
            '
            Dim cur_vrijeme_spremnosti As Date
            For Each aGridRow As UltraGridRow In UltraGrid_Main.Rows
                '
                cur_vrijeme_spremnosti = mod_convert_data_DB_To_APP_Get_DATE(aGridRow.Cells("wkss_nar_vrijeme_spremnosti").Value)
                If cur_vrijeme_spremnosti.Year = 1 Then
                    aGridRow.Appearance.ForeColor = pub_color_Form_UltraGrid_U_CEKANJU_BackColor
                Else
                    aGridRow.Appearance.ForeColor = pub_color_Form_UltraGrid_ISPORUCENO_BackColor
                End If
                '
            Next
            '
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414008" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

#End Region

#Region "BUTTONS"
    ''' <summary>
    ''' One handler serves seven buttons and dispatches on the control's Name. If a button is
    ''' renamed in the designer, no Case matches and the click silently does nothing.
    ''' </summary>
    Private Sub UltraButton_MAIN_Click(sender As Object, e As EventArgs) Handles UltraButton_OK.Click, UltraButton_Cancel.Click, UltraButton_Filter_ALL.Click, UltraButton_Filter_DONE.Click, UltraButton_Filter_PROGRESS.Click, UltraButton_Select_ALL.Click, UltraButton_Unselect_ALL.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btn.Name

                Case "UltraButton_Filter_ALL"
                    Call StartOptions_FILTER_ALL()

                Case "UltraButton_Filter_PROGRESS"
                    Call StartOptions_FILTER_NA_CEKANJU()

                Case "UltraButton_Filter_DONE"
                    Call StartOptions_FILTER_DONE()
                    '

                Case "UltraButton_Select_ALL"
                    Call StartOptions_SELECT_ALL()

                Case "UltraButton_Unselect_ALL"
                    Call StartOptions_UNSELECT_ALL()

                Case "UltraButton_OK"
                    Call StartOptions_OK()

                Case "UltraButton_Cancel"
                    ' Setting DialogResult closes the modal dialog with Cancel; nothing is saved.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414009" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Passes the pressed button's name to the shared grid navigation helper. Those names must be
    ''' ones the helper recognizes.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_down.Click, UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click
        Try
            '
            Dim btn As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)
            '
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
            '
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414010" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub
#End Region

#Region "START OPTIONS"

    ''' <summary>
    ''' An empty RowFilter shows every row. The count in the grid caption is read after the filter
    ''' is set, so it matches the rows shown.
    ''' </summary>
    Public Sub StartOptions_FILTER_ALL()
        Try
            cur_DView.RowFilter = ""
            UltraGrid_Main.Text = str_PT_LISTA_SVIH_ARTIKALA & " " & UltraGrid_Main.Rows.Count
            Call UltraGridMain_Set_RowColor()
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414011" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps rows whose ready time is null: the pending rows that can be selected and committed.
    ''' </summary>
    Public Sub StartOptions_FILTER_NA_CEKANJU()
        Try
            cur_DView.RowFilter = "wkss_nar_vrijeme_spremnosti IS NULL"
            UltraGrid_Main.Text = str_PT_LISTA_ARTIKALA_NA_CEKANJU & " " & UltraGrid_Main.Rows.Count
            Call UltraGridMain_Set_RowColor()
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414012" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Keeps rows that already have a ready time. Their Sel cells are hidden, so nothing can be
    ''' selected in this view.
    ''' </summary>
    Public Sub StartOptions_FILTER_DONE()
        Try
            cur_DView.RowFilter = "wkss_nar_vrijeme_spremnosti IS NOT NULL"
            UltraGrid_Main.Text = str_PT_LISTA_GOTOVIH_ARTIKALA & " " & UltraGrid_Main.Rows.Count
            Call UltraGridMain_Set_RowColor()
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414013" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Only the rows shown under the current filter are touched, and among them only pending ones.
    ''' For example, under the ALL filter with 3 pending and 2 done items, exactly 3 rows become
    ''' selected. Selections made under another filter persist in Sel_Val.
    ''' </summary>
    Public Sub StartOptions_SELECT_ALL()
        Try
            Dim i_row As Integer
            Dim cur_vrijeme_spremnosti As Date
            For i_row = 0 To UltraGrid_Main.Rows.Count - 1
                '
                cur_vrijeme_spremnosti = mod_convert_data_DB_To_APP_Get_DATE(UltraGrid_Main.Rows(i_row).Cells("wkss_nar_vrijeme_spremnosti").Value)
                If cur_vrijeme_spremnosti.Year = 1 Then
                    UltraGrid_Main.Rows(i_row).Cells("Sel").ButtonAppearance.BackColor = pub_color_Form_UltraGrid_Button_SELECTED
                    UltraGrid_Main.Rows(i_row).Cells("Sel").ButtonAppearance.ForeColor = pub_color_Form_UltraGrid_Button_SELECTED
                    UltraGrid_Main.Rows(i_row).Cells("Sel_Val").Value = True
                End If
                '
            Next
            '
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414014" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors StartOptions_SELECT_ALL: clears Sel_Val and recolours only pending rows in the
    ''' current view.
    ''' </summary>
    Public Sub StartOptions_UNSELECT_ALL()
        Try
            Dim i_row As Integer
            Dim cur_vrijeme_spremnosti As Date
            For i_row = 0 To UltraGrid_Main.Rows.Count - 1
                '
                cur_vrijeme_spremnosti = mod_convert_data_DB_To_APP_Get_DATE(UltraGrid_Main.Rows(i_row).Cells("wkss_nar_vrijeme_spremnosti").Value)
                If cur_vrijeme_spremnosti.Year = 1 Then
                    UltraGrid_Main.Rows(i_row).Cells("Sel").ButtonAppearance.BackColor = pub_color_Form_UltraGrid_Button_UNSELECTED
                    UltraGrid_Main.Rows(i_row).Cells("Sel").ButtonAppearance.ForeColor = pub_color_Form_UltraGrid_Button_UNSELECTED
                    UltraGrid_Main.Rows(i_row).Cells("Sel_Val").Value = False
                End If
                '
            Next
            '
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414015" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

    ''' <summary>
    ''' Collects the selected rows from the filtered view, not the whole table. For example, select
    ''' an item under the pending filter, switch to the done filter and press OK: the view holds
    ''' only done rows, so nothing is collected and the no-selection message appears.
    ''' </summary>
    Public Sub StartOptions_OK()
        Try
            '
            Dim CommitStavke As DataTable = mod_DEMO_DATA.mod_demoData_Get_DTable_Empty_RACUN_OTVORENI_STAVKE_FOR_NARUDZBE()
            Dim sel_val As Boolean
            For Each mrv As DataRowView In cur_DView
                sel_val = mod_convert_data_DB_To_APP_Get_BOOLEAN(mrv("Sel_Val"))
                If sel_val = True Then
                    ' ImportRow copies the row's values into CommitStavke's schema; only columns
                    ' that schema has are carried over.
                    CommitStavke.ImportRow(mrv.Row)
                End If
            Next
            '
            For Each mrow As DataRow In CommitStavke.Rows
                ' The ready time is stamped with local Now on the copies only. cur_DTable is
                ' unchanged, so the grid still shows these items as pending while the dialog stays
                ' open.
                mrow("wkss_nar_vrijeme_spremnosti") = Now
            Next
            '
            If CommitStavke.Rows.Count = 0 Then
                Dim msg As New frm_Pub_MESSAGEBOX_TIMER(str_MsgBox_Error_AKCIJA_NIJE_DOZVOLJENA_NIJE_ODABRANA_NI_JEDNA_STAVKA)
                msg.ShowDialog()
                Exit Sub
            End If
            '
            If Cur_Obj.var_IS_USED = True Then
                Dim msg As New frm_Pub_MESSAGEBOX_TIMER(str_MsgBox_Error_AKCIJA_NIJE_DOZVOLJENA_NARUDZBA_IN_USE)
                msg.ShowDialog()
                Exit Sub
            End If
            '
            Dim SendObj As New cls_UPDATE_VRIJEME_SPREMNOSTI
            SendObj.Stavke_DTable = CommitStavke
            SendObj.OtvRacun_ID = Cur_Obj.var_OTVORENI_RACUN_ID
            '
            Dim msg_wait As New frm_Pub_WAIT_BW_MAIN(mod_ENUMS.Enum_DB_Wait.UPDATE_STAVKE_VRIJEME_SPREMNOSTI, str_MsgBox_Wait_AZURIRANJE_STAVKI)
            msg_wait.ArgumentObj_1 = SendObj
            msg_wait.ShowDialog()
            '
            Me.Refresh()
            System.Windows.Forms.Application.DoEvents()
            '
            If msg_wait.DialogResult = Windows.Forms.DialogResult.OK Then
                Me.DialogResult = Windows.Forms.DialogResult.OK
            ElseIf msg_wait.DialogResult = Windows.Forms.DialogResult.Abort Then
                Dim msg As New frm_Pub_MESSAGEBOX(msg_wait.m_bw_ErrMess, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
                msg.ShowDialog()
            End If
            '
            '
        Catch ex As Exception
            Call mod_LOG.mod_log_ErrorFileWrite("1414016" & vbCrLf & ex.ToString)
            Dim msgg As New frm_Pub_MESSAGEBOX(ex.Message, mod_ENUMS.Enum_MessageBox.MSG_ERROR)
            msgg.ShowDialog()
        End Try
    End Sub

#End Region

End Class
