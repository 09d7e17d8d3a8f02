' Lists the records of a cls_man_PONUDA_List in a grid bound to its Ponude_DView, and keeps a
' total label and a row-count caption in step after every change. The constructor styles the form
' and sets its texts, but the caller must then call SetData, because CurObj is assigned only there
' and every StartOption method relies on it. Function keys and the bottom buttons lead to the same
' StartOption methods. Adding and editing open frm_Manag_PONUDA_Item modally and copy its
' Current_Obj back into the grid field by field, deleting goes to the database object first, and
' importing stores the chosen record in SelPonudaObj and closes with DialogResult.Retry. Each
' method catches its own exceptions and writes them to the error log, so no failure propagates to
' the caller.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc

Public Class frm_Manag_PONUDA_Lista

    ''' <summary>
    ''' Assigned only by SetData; its Ponude_DView is the grid's DataSource, and its
    ''' Recalculate_Total_Values and Total_Ukupno feed the total label after each add, edit or
    ''' delete.
    ''' </summary>
    Public CurObj As cls_man_PONUDA_List

    '########################################

    Public SelPonudaObj As cls_man_PONUDA_Item
    ''' <summary>
    ''' Fixed by the constructor; when False, StartOption_IMPORT_RACUN refuses to import and shows
    ''' an error instead.
    ''' </summary>
    Private isKonobarskiDio As Boolean

    '######################################

    Public Sub New(ByVal inKonobarskiDio As Boolean)
        Try
            InitializeComponent()
            isKonobarskiDio = inKonobarskiDio

            ' GUI ################################
            Me.Display_GUI()
            Me.SetAllStaticStrings()

            ' With the toolbar option on, the form keeps a fixed single border; otherwise it is
            ' shown without any border or title bar.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121000" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Moves the active row to the last grid row. Because SetData sorts the view on pnz_broj
    ''' (ascending by default), this is normally the record with the highest number.
    ''' </summary>
    Private Sub frm_Management_Ponuda_Lista_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            UltraGrid_Main.BeginUpdate()
            ' Processes pending window messages inside the BeginUpdate block before the jump, so
            ' the grid has finished loading its rows when LastRowInGrid runs.
            System.Windows.Forms.Application.DoEvents()
            UltraGrid_Main.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)
            UltraGrid_Main.EndUpdate()
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The keys mirror the bottom buttons: F5 adds, F6 edits, F8 deletes, F9 imports, Enter opens
    ''' details, and Escape sets Cancel, which closes the form when it is shown modally.
    ''' </summary>
    Private Sub frm_Management_Ponuda_Lista_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Windows.Forms.Keys.F5 Then
                Me.StartOption_UNOS()
            ElseIf e.KeyCode = Windows.Forms.Keys.F6 Then
                Me.StartOption_IZMJENA()
            ElseIf e.KeyCode = Windows.Forms.Keys.F8 Then
                Me.StartOption_BRISI()
            ElseIf e.KeyCode = Windows.Forms.Keys.F9 Then
                Me.StartOption_IMPORT_RACUN()
            ElseIf e.KeyCode = Windows.Forms.Keys.Enter Then
                Me.StartOption_DETALJI()
            ElseIf e.KeyCode = Windows.Forms.Keys.Escape Then
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121002" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SetAllStaticStrings()
        Try
            ' The form title and the headline label share the same global string.
            Me.Text = frm_Ponuda_List_LblMain
            Me.lbl_main.Text = frm_Ponuda_List_LblMain

            Me.lbl_Stat_1.Text = str_PT_UKUPNO

            Me.UltraButton_Unos.Text = str_Btn_UNOS
            Me.UltraButton_Izmjena.Text = str_Btn_IZMJENA
            Me.UltraButton_Brisi.Text = str_Btn_BRISI
            Me.UltraButton_Detalji.Text = str_Btn_DETALJI
            Me.UltraButton_Import_Racun.Text = str_Btn_IMPORT_RACUN

            Me.lab_F_options_1.Text = frm_Ponuda_List_Fopt_1
            Me.lab_F_options_2.Text = frm_Ponuda_List_Fopt_2
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121003" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Call this before the form is used. The view is sorted before binding so that the grid shows
    ''' rows in pnz_broj order and the Load handler's jump to the last row reaches the highest
    ''' number.
    ''' </summary>
    Public Sub SetData(ByVal InObj As cls_man_PONUDA_List)
        Try
            CurObj = InObj
            CurObj.Ponude_DView.Sort = "pnz_broj"
            UltraGrid_Main.DataSource = CurObj.Ponude_DView
            ' The format groups thousands and always shows two decimals; for example, 1234.5
            ' becomes 1,234.50 under a culture that uses a comma separator and a decimal point.
            Me.lbl_TOTAL.Text = CurObj.Total_Ukupno.ToString("####,##0.00")

            ' The caption is the global prefix, a space and the number of grid rows.
            ' StartOption_UNOS, StartOption_IZMJENA and StartOption_BRISI rebuild it the same way
            ' after each change.
            UltraGrid_Main.Text = frm_Ponuda_List_GridCaption_ItemNr & " " & UltraGrid_Main.Rows.Count
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121004" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Declared with no return type, so it returns Object, and StartOption_UNOS converts the result
    ''' with CInt. It returns the largest pnz_broj among the loaded grid rows plus one. For example,
    ''' numbers 3, 7 and 5 give 8. An empty grid gives 1, and so does any exception.
    ''' </summary>
    Public Function GetNextFree_BrojPonude()
        Try
            Dim i As Integer
            Dim max_BrojEntryDB As Integer = UltraGrid_Main.Rows.Count
            ' Starting at 0 means zero or negative numbers never raise the maximum, so the result
            ' is at least 1.
            Dim inNewMaxNumberEntryDB_Int As Integer = 0
            Dim actualDBase_Int As Integer = 0

            ' Only the rows currently loaded into the grid are scanned, so the result depends on
            ' which records SetData supplied.
            For i = 0 To max_BrojEntryDB - 1
                actualDBase_Int = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.Rows(i).Cells("pnz_broj").Value)
                If actualDBase_Int > inNewMaxNumberEntryDB_Int Then
                    inNewMaxNumberEntryDB_Int = actualDBase_Int
                End If
            Next
            inNewMaxNumberEntryDB_Int += 1
            Return inNewMaxNumberEntryDB_Int
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121005" & vbNewLine & ex.ToString)
            Return 1
        End Try
    End Function


    ''' <summary>
    ''' Applies the skin colours and fonts to every label, the grid and every button. It then picks
    ''' one of two layouts depending on the program type.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = mod_STARTUP.ObjSkin_FORMS.Form_BackColor
            SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            SET_GUI_FORMS_LABEL_STATIC(Me.lbl_Stat_1)
            SET_GUI_FORMS_LABEL_MAIN(Me.lbl_TOTAL)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            SET_GUI_FORMS_ULTRA_GRID(Me.UltraGrid_Main)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Unos)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Izmjena)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Brisi)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Detalji)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Import_Racun)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)


            ' In the PC layout, the grid fills the whole form, both button panels and all touch
            ' buttons are hidden, and the F-key hint labels are shown instead. The other layout
            ' does the reverse.
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                Me.UltraGrid_Main.Dock = Windows.Forms.DockStyle.Fill
                Me.Panel_Buttons_UpDown.Visible = False
                Me.Panel_Bottom_Buttons.Visible = False

                Me.UltraButton_Unos.Visible = False
                Me.UltraButton_Izmjena.Visible = False
                Me.UltraButton_Brisi.Visible = False
                Me.UltraButton_Detalji.Visible = False
                Me.UltraButton_Import_Racun.Visible = False
                Me.UltraButton_Cancel.Visible = False
                Me.UltraButton_page_up.Visible = False
                Me.UltraButton_up.Visible = False
                Me.UltraButton_down.Visible = False
                Me.UltraButton_page_down.Visible = False

                Me.lab_F_options_1.Visible = True
                Me.lab_F_options_2.Visible = True
            Else
                Me.UltraButton_Unos.Visible = True
                Me.UltraButton_Izmjena.Visible = True
                Me.UltraButton_Brisi.Visible = True
                Me.UltraButton_Detalji.Visible = True
                Me.UltraButton_Import_Racun.Visible = True
                Me.UltraButton_Cancel.Visible = True
                Me.UltraButton_page_up.Visible = True
                Me.UltraButton_up.Visible = True
                Me.UltraButton_down.Visible = True
                Me.UltraButton_page_down.Visible = True

                Me.lab_F_options_1.Visible = False
                Me.lab_F_options_2.Visible = False
            End If

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121006" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Stacks four equal buttons vertically, with var_RazmakIzmedjuBotuna pixels between them.
        ' For example, a 400-pixel panel with a 5-pixel gap gives CInt((400 - 15) / 4) = 96,
        ' placing the buttons at 0, 101, 202 and 303.
        Try
            Dim inTotalButtons_Int As Integer = 4

            Dim outPanelHeight As Integer = Panel_Buttons_UpDown.Height
            ' CInt rounds the division to the nearest whole number rather than truncating it, so
            ' the rounded heights can add up to slightly more or less than the panel.
            Dim outButtonHeight As Integer = CInt((outPanelHeight - ((inTotalButtons_Int - 1) * var_RazmakIzmedjuBotuna)) / inTotalButtons_Int)

            UltraButton_page_up.Height = outButtonHeight
            UltraButton_up.Height = outButtonHeight
            UltraButton_down.Height = outButtonHeight
            UltraButton_page_down.Height = outButtonHeight

            UltraButton_page_up.Location = New System.Drawing.Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New System.Drawing.Point(UltraButton_up.Location.X, (outButtonHeight + var_RazmakIzmedjuBotuna))
            UltraButton_down.Location = New System.Drawing.Point(UltraButton_down.Location.X, (2 * outButtonHeight + 2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New System.Drawing.Point(UltraButton_page_down.Location.X, (3 * outButtonHeight + 3 * var_RazmakIzmedjuBotuna))
            ' The last button takes whatever height is left, so the stack always ends exactly at
            ' the panel edge. In the 400-pixel example it becomes 400 - 303 = 97.
            UltraButton_page_down.Height = outPanelHeight - UltraButton_page_down.Location.Y

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121007" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Lays out six equal buttons horizontally, using the same gap rule as the vertical panel. For
    ''' example, a 600-pixel panel with a 5-pixel gap gives CInt(575 / 6) = 96, with buttons at x =
    ''' 0, 101, 202, 303, 404 and 505.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim inTotalButtons_Int As Integer = 6

            Dim outPanelWidth As Integer = Panel_Bottom_Buttons.Width
            Dim outButtonWidth As Integer = CInt((outPanelWidth - ((inTotalButtons_Int - 1) * var_RazmakIzmedjuBotuna)) / inTotalButtons_Int)

            UltraButton_Unos.Width = outButtonWidth
            UltraButton_Izmjena.Width = outButtonWidth
            UltraButton_Brisi.Width = outButtonWidth
            UltraButton_Detalji.Width = outButtonWidth
            UltraButton_Import_Racun.Width = outButtonWidth
            UltraButton_Cancel.Width = outButtonWidth

            UltraButton_Unos.Location = New System.Drawing.Point(0, UltraButton_Unos.Location.Y)
            UltraButton_Izmjena.Location = New System.Drawing.Point(outButtonWidth + var_RazmakIzmedjuBotuna, UltraButton_Izmjena.Location.Y)
            UltraButton_Brisi.Location = New System.Drawing.Point(2 * outButtonWidth + 2 * var_RazmakIzmedjuBotuna, UltraButton_Brisi.Location.Y)
            UltraButton_Detalji.Location = New System.Drawing.Point(3 * outButtonWidth + 3 * var_RazmakIzmedjuBotuna, UltraButton_Detalji.Location.Y)
            UltraButton_Import_Racun.Location = New System.Drawing.Point(4 * outButtonWidth + 4 * var_RazmakIzmedjuBotuna, UltraButton_Import_Racun.Location.Y)
            UltraButton_Cancel.Location = New System.Drawing.Point(5 * outButtonWidth + 5 * var_RazmakIzmedjuBotuna, UltraButton_Cancel.Location.Y)
            ' The Cancel button absorbs the rounding error. In the 600-pixel example its width
            ' becomes 600 - 505 = 95, so the row ends exactly at the panel's right edge.
            UltraButton_Cancel.Width = outPanelWidth - UltraButton_Cancel.Location.X
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121008" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' Selects the row as it becomes active, so the highlight follows keyboard moves,
            ' navigation buttons and programmatic row changes.
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121009" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Afterwards this handler configures only the eight columns below. Columns such as
            ' pnz_id_pk, the foreign keys and the address fields are not configured here, yet the
            ' StartOption methods still read and write them through Cells.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE

            ' The final arguments run from 0 to 7 in the order the columns are listed. The three
            ' amount columns use the N2 format and are right-aligned.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pnz_broj", str_GridHeader_BROJ, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pnz_nadnevak", str_GridHeader_NADNEVAK, "dd.MM.yyyy", 120, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 1)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "kn_name", str_GridHeader_KONOBAR, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 2)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "tv_ime", str_GridHeader_TVRTKA, "", 140, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 3)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pnz_napomena", str_GridHeader_NAPOMENA, "", 120, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 4)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "count_pnp", str_GridHeader_PNP, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 5)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "count_pdv", str_GridHeader_PDV, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 6)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "count_ukupno", str_GridHeader_UKUPNO, "N2", 100, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 7)

        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121010" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_page_down.Click, UltraButton_page_up.Click, UltraButton_down.Click, UltraButton_up.Click
        Try
            Dim tempBtn As UltraButton = DirectCast(sender, UltraButton)
            ' Only the button's Name is passed to the helper, so renaming any of the four
            ' navigation buttons changes what the helper receives.
            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, tempBtn.Name)
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121011" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Unos.Click, UltraButton_Izmjena.Click, UltraButton_Brisi.Click, UltraButton_Detalji.Click, UltraButton_Cancel.Click, UltraButton_Import_Racun.Click
        Try
            Dim tempBtn As UltraButton = DirectCast(sender, UltraButton)
            ' Dispatches on the control's Name string. If a button is renamed, no case matches and
            ' the click does nothing, with no error.
            Select Case tempBtn.Name
                Case "UltraButton_Unos"
                    Me.StartOption_UNOS()
                    Exit Sub
                Case "UltraButton_Izmjena"
                    Me.StartOption_IZMJENA()
                    Exit Sub
                Case "UltraButton_Brisi"
                    Me.StartOption_BRISI()
                    Exit Sub
                Case "UltraButton_Detalji"
                    Me.StartOption_DETALJI()
                    Exit Sub
                Case "UltraButton_Import_Racun"
                    Me.StartOption_IMPORT_RACUN()
                    Exit Sub
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Exit Sub
            End Select
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121012" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''
    Public Sub StartOption_UNOS()
        Try
            ' A new record gets the next free number from the grid before the dialog opens, so the
            ' user sees a proposed number.
            Dim tempObj As New cls_man_PONUDA_Item
            tempObj.Broj = CInt(GetNextFree_BrojPonude())

            Dim tempFrm As New frm_Manag_PONUDA_Item(Enum_DialogMode.VIEW_NEW)
            tempFrm.SetData(tempObj)

            tempFrm.ShowDialog()
            ' Repaints this form after the modal dialog closes, so no leftover image of the dialog
            ' remains while the list is updated.
            Me.Refresh()
            Windows.Forms.Application.DoEvents()

            If tempFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The new list row is built from the dialog's Current_Obj, including its ID, so it
                ' can be found again by pnz_id_pk. The DB conversion helpers are applied to each
                ' field, but the three totals are stored as they are.
                Dim datarowview As System.Data.DataRowView = CurObj.Ponude_DView.AddNew
                datarowview("pnz_id_pk") = mod_convert_data_APP_To_DB_Get_INTEGER(tempFrm.Current_Obj.ID)
                datarowview("pnz_broj") = mod_convert_data_APP_To_DB_Get_INTEGER(tempFrm.Current_Obj.Broj)
                datarowview("pnz_nadnevak") = mod_convert_data_APP_To_DB_Get_DATE(tempFrm.Current_Obj.Nadnevak)
                datarowview("pnz_kn_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(tempFrm.Current_Obj.Konobar_ID)
                datarowview("kn_name") = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Konobar_Name)
                datarowview("pnz_tv_id_fk") = mod_convert_data_APP_To_DB_Get_INTEGER(tempFrm.Current_Obj.Tvrtka_ID)
                datarowview("tv_ime") = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_Name)
                datarowview("tv_adresa") = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_Address_Name)
                datarowview("tv_adresa_broj") = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_Address_Number)
                datarowview("tv_mjesto") = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_Mjesto_Name)
                datarowview("tv_mjesto_postanski_broj") = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_Mjesto_PostanskiBroj)
                datarowview("tv_oib") = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_OIB)
                datarowview("pnz_napomena") = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Napomena)

                datarowview("count_pnp") = tempFrm.Current_Obj.Tot_PNP
                datarowview("count_pdv") = tempFrm.Current_Obj.Tot_PDV
                datarowview("count_ukupno") = tempFrm.Current_Obj.Tot_Ukupno

                ' EndEdit commits the AddNew row to the view; until then the row stays pending.
                ' UpdateData then lets the grid pick up the row before it is selected and the
                ' totals are recalculated.
                datarowview.EndEdit()
                UltraGrid_Main.UpdateData()

                ' Selects the new row by its ID rather than by position, because the sorted view
                ' may place it anywhere in the list.
                Call mod_ultra_grid_SelectRow(UltraGrid_Main, "pnz_id_pk", tempFrm.Current_Obj.ID)
                CurObj.Recalculate_Total_Values()
                Me.lbl_TOTAL.Text = CurObj.Total_Ukupno.ToString("####,##0.00")
                UltraGrid_Main.Text = frm_Ponuda_List_GridCaption_ItemNr & " " & UltraGrid_Main.Rows.Count
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the full record from the database by ID, instead of using the grid's cells, and
    ''' opens it for editing. On OK, each list column is overwritten from the dialog's result.
    ''' </summary>
    Public Sub StartOption_IZMJENA()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                ' The row is captured before the dialog opens, so the write-back goes to the same
                ' row even if the active row changes in the meantime.
                Dim tempGridRow As UltraGridRow = UltraGrid_Main.ActiveRow
                Dim MainID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(tempGridRow.Cells("pnz_id_pk").Value)
                Dim tempObj As cls_man_PONUDA_Item = var_DatabaseObject.DBase_Management_Get_PONUDA_BY_ID(MainID)

                Dim tempFrm As New frm_Manag_PONUDA_Item(Enum_DialogMode.VIEW_EDIT)
                tempFrm.SetData(tempObj)
                tempFrm.ShowDialog()
                Me.Refresh()
                Windows.Forms.Application.DoEvents()
                If tempFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                    tempGridRow.Cells("pnz_id_pk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(tempFrm.Current_Obj.ID)
                    tempGridRow.Cells("pnz_broj").Value = mod_convert_data_APP_To_DB_Get_INTEGER(tempFrm.Current_Obj.Broj)
                    tempGridRow.Cells("pnz_nadnevak").Value = mod_convert_data_APP_To_DB_Get_DATE(tempFrm.Current_Obj.Nadnevak)
                    tempGridRow.Cells("pnz_kn_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(tempFrm.Current_Obj.Konobar_ID)
                    tempGridRow.Cells("kn_name").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Konobar_Name)
                    tempGridRow.Cells("pnz_tv_id_fk").Value = mod_convert_data_APP_To_DB_Get_INTEGER(tempFrm.Current_Obj.Tvrtka_ID)
                    tempGridRow.Cells("tv_ime").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_Name)
                    tempGridRow.Cells("tv_adresa").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_Address_Name)
                    tempGridRow.Cells("tv_adresa_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_Address_Number)
                    tempGridRow.Cells("tv_mjesto").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_Mjesto_Name)
                    tempGridRow.Cells("tv_mjesto_postanski_broj").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_Mjesto_PostanskiBroj)
                    tempGridRow.Cells("tv_oib").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Tvrtka_OIB)
                    tempGridRow.Cells("pnz_napomena").Value = mod_convert_data_APP_To_DB_Get_TEXT(tempFrm.Current_Obj.Napomena)

                    tempGridRow.Cells("count_pnp").Value = tempFrm.Current_Obj.Tot_PNP
                    tempGridRow.Cells("count_pdv").Value = tempFrm.Current_Obj.Tot_PDV
                    tempGridRow.Cells("count_ukupno").Value = tempFrm.Current_Obj.Tot_Ukupno

                    ' Pushes the cell edits into the bound view, so that Recalculate_Total_Values
                    ' sees the new amounts.
                    UltraGrid_Main.UpdateData()


                    Call mod_ultra_grid_SelectRow(UltraGrid_Main, "pnz_id_pk", tempFrm.Current_Obj.ID)
                    CurObj.Recalculate_Total_Values()
                    Me.lbl_TOTAL.Text = CurObj.Total_Ukupno.ToString("####,##0.00")
                    UltraGrid_Main.Text = frm_Ponuda_List_GridCaption_ItemNr & " " & UltraGrid_Main.Rows.Count

                    ' After the row is re-selected by ID, this scrolls it into the grid's first
                    ' scroll region in case the edit moved it within the sorted order.
                    UltraGrid_Main.DisplayLayout.RowScrollRegions(0).ScrollRowIntoView(UltraGrid_Main.ActiveRow)
                End If
            Else
                ' With no active row (for example, an empty list), a timed error message is shown
                ' instead of opening a dialog.
                Dim tempFrm As New frm_Pub_MESSAGEBOX_TIMER(frm_Ponuda_List_MsgBox_EmptyList, Enum_MessageBox.MSG_ERROR)
                tempFrm.ShowDialog()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121014" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the record fresh from the database in read-only mode. Since nothing can change, the
    ''' grid and the totals are left untouched.
    ''' </summary>
    Public Sub StartOption_DETALJI()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                Dim tempGridRow As UltraGridRow = UltraGrid_Main.ActiveRow
                Dim MainID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(tempGridRow.Cells("pnz_id_pk").Value)
                Dim tempObj As cls_man_PONUDA_Item = var_DatabaseObject.DBase_Management_Get_PONUDA_BY_ID(MainID)

                Dim tempFrm As New frm_Manag_PONUDA_Item(Enum_DialogMode.VIEW_READONLY)
                tempFrm.SetData(tempObj)
                tempFrm.ShowDialog()
            Else
                Dim tempFrm As New frm_Pub_MESSAGEBOX_TIMER(frm_Ponuda_List_MsgBox_EmptyList, Enum_MessageBox.MSG_ERROR)
                tempFrm.ShowDialog()
            End If
        Catch ex As Exception
            Call mod_log_ErrorFileWrite("41121015" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub StartOption_BRISI()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                ' The ID and the row index are read before the confirmation dialog, which is what
                ' the delete call and the later re-selection use.
                Dim tempMainID_Int As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("pnz_id_pk").Value)
                Dim tempStartRedniBroj_int As Integer = UltraGrid_Main.ActiveRow.Index

                Dim tempFrm As New frm_Pub_MESSAGEBOX(frm_Ponuda_List_MsgBox_AskDelete, Enum_MessageBox.MSG_QUESTION)
                tempFrm.ShowDialog()
                Me.Refresh()
                Windows.Forms.Application.DoEvents()

                If tempFrm.DialogResult = Windows.Forms.DialogResult.OK Then
                    ' The database delete runs before the grid row is removed, so if it throws,
                    ' the row stays in the list and the Catch block shows the database error.
                    var_DatabaseObject.DBase_Management_Delete_PONUDA(tempMainID_Int)
                    ' Passing False removes the row without a second prompt from the grid, since
                    ' the user has already confirmed.
                    UltraGrid_Main.ActiveRow.Delete(False)

                    ' Selects whichever row now sits at the deleted row's old index, so the
                    ' selection stays near where the user was.
                    Call mod_ultra_grid_SelectRow(UltraGrid_Main, tempStartRedniBroj_int)
                    CurObj.Recalculate_Total_Values()
                    Me.lbl_TOTAL.Text = CurObj.Total_Ukupno.ToString("####,##0.00")
                    UltraGrid_Main.Text = frm_Ponuda_List_GridCaption_ItemNr & " " & UltraGrid_Main.Rows.Count
                End If
            Else
                Dim tempFrm As New frm_Pub_MESSAGEBOX_TIMER(frm_Ponuda_List_MsgBox_EmptyList, Enum_MessageBox.MSG_ERROR)
                tempFrm.ShowDialog()
            End If

        Catch ex As Exception
            ' Unlike most handlers, this one turns the exception text into a message for the user
            ' before logging it, since a failed delete usually comes from the database.
            Dim DBase_error As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim temp_frm As New frm_Pub_MESSAGEBOX(DBase_error, Enum_MessageBox.MSG_ERROR)
            temp_frm.ShowDialog()

            Call mod_log_ErrorFileWrite("41121016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_IMPORT_RACUN()
        Try
            If UltraGrid_Main.ActiveRow IsNot Nothing Then
                ' Import is allowed only when the form was constructed with inKonobarskiDio set to
                ' True; otherwise an error is shown and nothing changes.
                If isKonobarskiDio = False Then
                    Dim tempFrm As New frm_Pub_MESSAGEBOX(frm_Ponuda_List_MsgBox_ImportToRacunNotAlowed, Enum_MessageBox.MSG_ERROR)
                    tempFrm.ShowDialog()
                    Exit Sub
                End If

                Dim tempFrm_MsgBox As New frm_Pub_MESSAGEBOX(frm_Ponuda_List_MsgBox_AskImportToRacun, Enum_MessageBox.MSG_QUESTION)
                tempFrm_MsgBox.ShowDialog()
                Me.Refresh()
                Windows.Forms.Application.DoEvents()

                If tempFrm_MsgBox.DialogResult = Windows.Forms.DialogResult.OK Then
                    Dim MainID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.Cells("pnz_id_pk").Value)
                    ' Loads the complete record by ID for the caller, then sets DialogResult to
                    ' Retry. This closes a modal form with a result the caller can tell apart from
                    ' Cancel.
                    SelPonudaObj = var_DatabaseObject.DBase_Management_Get_PONUDA_BY_ID(MainID)
                    Me.DialogResult = Windows.Forms.DialogResult.Retry
                End If
            Else
                Dim tempFrm As New frm_Pub_MESSAGEBOX_TIMER(frm_Ponuda_List_MsgBox_EmptyList, Enum_MessageBox.MSG_ERROR)
                tempFrm.ShowDialog()
            End If

        Catch ex As Exception
            Dim DBase_error As String = mod_public_Get_DBase_ErrorMessage(ex.ToString)

            Dim temp_frm As New frm_Pub_MESSAGEBOX(DBase_error, Enum_MessageBox.MSG_ERROR)
            temp_frm.ShowDialog()

            Call mod_log_ErrorFileWrite("41121017" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
