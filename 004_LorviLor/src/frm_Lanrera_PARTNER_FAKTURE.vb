' Shows partner invoices from a cls_lanrera_PARTNER_FAKTURE object in a main grid, shows the
' selected invoice's header fields and item lines in a detail panel, and can run an import of
' those invoices through a progress form. The constructor sets captions, clears the detail panel
' and styles the controls. The caller must then pass the data to SetData, which binds a
' date-sorted view, fills the totals and selects the last row. Activating a row looks up the
' invoice by its BROJ_RACUNA cell and fills the detail panel. F5 or the import button hands the
' same CurObj to the wait form and then reports the counters it returns.
Imports Infragistics.Win

Public Class frm_Lanrera_PARTNER_FAKTURE

    ''' <summary>
    ''' Holds the data object last passed to SetData. The row-activation handler reads it and the
    ''' import hands it to the wait form. It stays Nothing until SetData runs.
    ''' </summary>
    Public CurObj As cls_lanrera_PARTNER_FAKTURE

    Public Sub New()
        ' Any exception during construction is swallowed with no log entry, so a failing caption
        ' or style step leaves the form partly initialised without a trace.
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()


            ' Add any initialization after the InitializeComponent() call.
            SetAllStaticStrings()


            ' Clearing before styling leaves every detail label empty and the detail grid unbound
            ' until a row is activated.
            Display_DETALJI_PRIMKA_CLEAR()
            Display_GUI()

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Moves focus to the main grid when the form loads, so keyboard input lands on the invoice
    ''' list.
    ''' </summary>
    Private Sub frm_PRIMKE_LIST_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            UltraGrid_Main.Select()
            UltraGrid_Main.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' F5 starts the same import as the import button, and Escape ends the dialog the same way as
    ''' the Cancel button. Other keys are ignored.
    ''' </summary>
    Private Sub frm_PRIMKE_LIST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Select Case e.KeyCode

                Case Keys.F5
                    StartOption_POHRANA_U_BLUE_POS()

                Case Keys.Escape
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            ' The numeric prefix in each log call identifies which handler wrote the entry.
            ' Several handlers in this form share a prefix.
            mod_log_ErrorFileWrite("810003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the global localized strings into the form title and the labels. The same
    ''' OSNOVICA/PDV/UKUPNO strings caption both the summary totals and the detail totals.
    ''' </summary>
    Public Sub SetAllStaticStrings()
        Try


            ' The window title and the header label use the same headline string.
            Me.Text = str_Lanrera_Headline_PARTNER_FAKTURE
            Me.lbl_stat_HEADER.Text = str_Lanrera_Headline_PARTNER_FAKTURE

            'Detalji
            lbl_stat_detalji_HEADER.Text = str_Lanrera_Headline_PARTNER_FAKTURA_DETALJI

            lbl_stat_detalji_BROJ_RACUNA.Text = str_Lanrera_PT_BROJ_RACUNA
            lbl_stat_detalji_DATUM_RACUNA.Text = str_Lanrera_PT_DATUM
            lbl_stat_detalji_DATUM_DOSPJECA.Text = str_Lanrera_PT_DATUM_DOSPJECA
            lbl_stat_detalji_DATUM_KNJIZENJA.Text = str_Lanrera_PT_DATUM_KNJIZENJA
            lbl_stat_detalji_DATUM_ISPORUKE.Text = str_Lanrera_PT_DATUM_ISPORUKE

            lbl_stat_detalji_PARTNER.Text = str_Lanrera_PT_PARTNER
            lbl_stat_detalji_PRIMATELJ.Text = str_Lanrera_PT_PRIMATELJ
            lbl_stat_detalji_SKLADISTE.Text = str_Lanrera_PT_SKLADISTE
            lbl_stat_detalji_KOMERCIJALIST.Text = str_Lanrera_PT_KOMERC
            lbl_stat_detalji_OPERATER.Text = str_Lanrera_PT_OPERATER


            lbl_stat_detalji_OSNOVICA.Text = str_Lanrera_PT_OSNOVICA
            lbl_stat_detalji_PDV.Text = str_Lanrera_PT_PDV
            lbl_stat_detalji_UKUPNO.Text = str_Lanrera_PT_UKUPNO

            lbl_stat_OSNOVICA.Text = str_Lanrera_PT_OSNOVICA
            lbl_stat_PDV.Text = str_Lanrera_PT_PDV
            lbl_stat_UKUPNO.Text = str_Lanrera_PT_UKUPNO

            UltraButton_POHRANA_U_BLUE_POS.Text = str_Lanrera_Btn_POHRANA_U_BLUE_POS


        Catch ex As Exception
            mod_log_ErrorFileWrite("840005" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Applies the shared mod_gui styles. STATIC3 styles the detail captions, STATIC2 styles the
    ''' detail values and the detail header, and MAIN styles the three summary totals. Both grids
    ''' and all navigation buttons get the common grid and button looks.
    ''' </summary>
    Private Sub Display_GUI()
        Try
            Me.BackColor = Color.Black

            Me.panel_detalji.BackColor = Color.Black
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_stat_detalji_HEADER)

            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_BROJ_RACUNA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_DATUM_RACUNA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_DATUM_DOSPJECA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_DATUM_KNJIZENJA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_DATUM_ISPORUKE)

            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_PARTNER)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_PRIMATELJ)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_SKLADISTE)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_KOMERCIJALIST)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_OPERATER)

            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_OSNOVICA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_PDV)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC3(Me.lbl_stat_detalji_UKUPNO)

            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_BROJ_RACUNA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_DATUM_RACUNA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_DATUM_DOSPJECA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_DATUM_KNJIZENJA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_DATUM_ISPORUKE)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_PARTNER)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_PRIMATELJ)

            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_SKLADISTE)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_KOMERCIJALIST)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_OPERATER)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_OSNOVICA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_PDV)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC2(Me.lbl_detalji_UKUPNO)

            mod_gui.SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_stat_HEADER)
            mod_gui.SET_GUI_FORMS_LABEL_DESCRIPTION(Me.lbl_grid_count)

            mod_gui.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_OSNOVICA)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_PDV)
            mod_gui.SET_GUI_FORMS_LABEL_STATIC(Me.lbl_stat_UKUPNO)

            mod_gui.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_OSNOVICA)
            mod_gui.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_PDV)
            mod_gui.SET_GUI_FORMS_LABEL_MAIN(Me.lbl_UKUPNO)

            mod_gui.SET_GUI_FORMS_ULTRA_GRID_MULTICOLUMN(Me.UltraGrid_Main)
            mod_gui.SET_GUI_FORMS_ULTRA_GRID_MULTICOLUMN(Me.UltraGrid_Main_Detalji)

            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_up)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_up)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_down)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_page_down)

            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_detalji_page_up)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_detalji_up)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_detalji_down)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_detalji_page_down)

            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_POHRANA_U_BLUE_POS)
            mod_gui.SET_GUI_FORMS_ULTRA_BUTTON(Me.UltraButton_Cancel)

        Catch ex As Exception
            mod_log_ErrorFileWrite("840007" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the reference rather than copying it, so later changes to inObj are seen by row
    ''' activation and by the import. Errors are logged without a numeric prefix.
    ''' </summary>
    Public Sub SetData(ByVal inObj As cls_lanrera_PARTNER_FAKTURE)
        Try
            CurObj = inObj

            ' With the pattern "####,##0.00", 1234567.5 becomes 1,234,567.50 and 0 becomes 0.00.
            ' The group and decimal separators follow the current culture.
            lbl_OSNOVICA.Text = CurObj.Count_OSNOVICA.ToString("####,##0.00")
            lbl_PDV.Text = CurObj.Count_PDV.ToString("####,##0.00")
            lbl_UKUPNO.Text = CurObj.Count_UKUPNO.ToString("####,##0.00")

            ' Sorting the shared view ascending by DATUM_RACUNA also changes the order for any
            ' other user of the same DataView.
            CurObj.DView_Primke.Sort = "DATUM_RACUNA"
            UltraGrid_Main.DataSource = CType(CurObj.DView_Primke, DataView)
            ' The count comes from the rows of DTable_Primke, not from the sorted view bound to
            ' the grid.
            lbl_grid_count.Text = str_Lanrera_GRID_COUNT & " " & CurObj.DTable_Primke.Rows.Count

            ' Because the view is sorted ascending by date, the last row is the invoice with the
            ' latest DATUM_RACUNA.
            mod_ultra_grid_SelectLastRow(UltraGrid_Main)


            UltraGrid_Main.Select()
            UltraGrid_Main.Focus()
        Catch ex As Exception
            mod_log_ErrorFileWrite(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills every detail label from one invoice. Any exception is logged and the panel is
    ''' cleared.
    ''' </summary>
    Public Sub Display_DETALJI_PRIMKA(ByVal in_Primka As cls_lanrera_PARTNER_FAKTURA)
        Try
            lbl_detalji_BROJ_RACUNA.Text = in_Primka.var_BROJ_RACUNA

            ' Year 1 means the Date was left at its default value (01.01.0001). Such a date is
            ' shown as an empty label instead of a meaningless date.
            If in_Primka.var_DATUM_RACUNA.Year = 1 Then
                lbl_detalji_DATUM_RACUNA.Text = ""
            Else
                ' Only the invoice date shows the time of day. The other three dates are shown as
                ' day, month and year only.
                lbl_detalji_DATUM_RACUNA.Text = in_Primka.var_DATUM_RACUNA.ToString("dd.MM.yyyy HH:mm")
            End If

            If in_Primka.var_DATUM_DOSPJECA.Year = 1 Then
                lbl_detalji_DATUM_DOSPJECA.Text = ""
            Else
                lbl_detalji_DATUM_DOSPJECA.Text = in_Primka.var_DATUM_DOSPJECA.ToString("dd.MM.yyyy")
            End If

            If in_Primka.var_DATUM_KNJIZENJA.Year = 1 Then
                lbl_detalji_DATUM_KNJIZENJA.Text = ""
            Else
                lbl_detalji_DATUM_KNJIZENJA.Text = in_Primka.var_DATUM_KNJIZENJA.ToString("dd.MM.yyyy")
            End If

            If in_Primka.var_DATUM_ISPORUKE.Year = 1 Then
                lbl_detalji_DATUM_ISPORUKE.Text = ""
            Else
                lbl_detalji_DATUM_ISPORUKE.Text = in_Primka.var_DATUM_ISPORUKE.ToString("dd.MM.yyyy")
            End If

            lbl_detalji_PARTNER.Text = in_Primka.var_PARTNER
            lbl_detalji_PRIMATELJ.Text = in_Primka.var_PRIMATELJ
            lbl_detalji_SKLADISTE.Text = in_Primka.var_SKLADISTE
            lbl_detalji_KOMERCIJALIST.Text = in_Primka.var_KOMERCIJALIST
            lbl_detalji_OPERATER.Text = in_Primka.var_OPERATER


            ' The detail totals use the same number format as the summary totals in SetData.
            lbl_detalji_OSNOVICA.Text = in_Primka.var_UKUPNO_BEZ_POREZA.ToString("####,##0.00")
            lbl_detalji_PDV.Text = in_Primka.var_UKUPNO_POREZ.ToString("####,##0.00")
            lbl_detalji_UKUPNO.Text = in_Primka.var_UKUPNO_IZNOS.ToString("####,##0.00")

            ' The item grid is rebound to the invoice's own DTable_ARTIKLI, and its first item row
            ' is selected.
            lbl_detalji_grid_count.Text = str_Lanrera_GRID_COUNT & " " & in_Primka.DTable_ARTIKLI.Rows.Count
            UltraGrid_Main_Detalji.DataSource = in_Primka.DTable_ARTIKLI
            mod_ultra_grid_SelectFirstRow(UltraGrid_Main_Detalji)

        Catch ex As Exception
            mod_log_ErrorFileWrite(ex.ToString)
            ' If any field throws partway through, the labels already filled are wiped, so the
            ' panel never mixes two invoices.
            Display_DETALJI_PRIMKA_CLEAR()
        End Try
    End Sub

    ''' <summary>
    ''' Resets every detail label and unbinds the item grid. Any exception here is ignored without
    ''' logging.
    ''' </summary>
    Public Sub Display_DETALJI_PRIMKA_CLEAR()
        Try
            lbl_detalji_BROJ_RACUNA.Text = ""

            lbl_detalji_DATUM_RACUNA.Text = ""
            lbl_detalji_DATUM_DOSPJECA.Text = ""
            lbl_detalji_DATUM_KNJIZENJA.Text = ""
            lbl_detalji_DATUM_ISPORUKE.Text = ""
            lbl_detalji_PARTNER.Text = ""
            lbl_detalji_PRIMATELJ.Text = ""
            lbl_detalji_SKLADISTE.Text = ""
            lbl_detalji_KOMERCIJALIST.Text = ""
            lbl_detalji_OPERATER.Text = ""


            lbl_detalji_OSNOVICA.Text = ""
            lbl_detalji_PDV.Text = ""
            lbl_detalji_UKUPNO.Text = ""
            lbl_detalji_grid_count.Text = ""

            UltraGrid_Main_Detalji.DataSource = Nothing
        Catch ex As Exception

        End Try
    End Sub

#Region "GUI_BUTTONS_RESIZE"
    ''' <summary>
    ''' Splits the panel height among four buttons with gaps of PubVar_RazmakIzmedjuBotuna between
    ''' them. For example, a height of 430 with a gap of 10 gives (430-30)/4 = 100, and the buttons
    ''' start at Y 0, 110, 220 and 330.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim Btn_Count = 4
            Dim Pnl_Height = Panel_Buttons_UpDown.Height
            ' CInt rounds to the nearest integer, with halves going to the even number, so the sum
            ' of the heights can differ from the panel height by a few pixels.
            Dim Btn_Height = CInt((Pnl_Height - (Btn_Count - 1) * PubVar_RazmakIzmedjuBotuna) / Btn_Count)

            UltraButton_page_up.Height = Btn_Height
            UltraButton_up.Height = Btn_Height
            UltraButton_down.Height = Btn_Height
            UltraButton_page_down.Height = Btn_Height

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, Btn_Height + PubVar_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * Btn_Height + 2 * PubVar_RazmakIzmedjuBotuna)
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * Btn_Height + 3 * PubVar_RazmakIzmedjuBotuna)
            ' The last button takes whatever height remains below its top edge. With a height of
            ' 431 and a gap of 10, each button gets 100, and the last one becomes 431-330 = 101
            ' pixels so that it reaches the bottom.
            UltraButton_page_down.Height = Pnl_Height - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("817328" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same layout arithmetic as the main panel, applied to the four detail navigation
    ''' buttons.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Detalji_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_detalji_UpDown.Resize
        Try
            Dim Btn_Count = 4
            Dim Pnl_Height = Panel_Buttons_detalji_UpDown.Height
            Dim Btn_Height = CInt((Pnl_Height - (Btn_Count - 1) * PubVar_RazmakIzmedjuBotuna) / Btn_Count)

            UltraButton_detalji_page_up.Height = Btn_Height
            UltraButton_detalji_up.Height = Btn_Height
            UltraButton_detalji_down.Height = Btn_Height
            UltraButton_detalji_page_down.Height = Btn_Height

            ' The X coordinates here are read from the main-panel buttons, not from the detail
            ' buttons themselves.
            UltraButton_detalji_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_detalji_up.Location = New Point(UltraButton_up.Location.X, Btn_Height + PubVar_RazmakIzmedjuBotuna)
            UltraButton_detalji_down.Location = New Point(UltraButton_down.Location.X, 2 * Btn_Height + 2 * PubVar_RazmakIzmedjuBotuna)
            UltraButton_detalji_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * Btn_Height + 3 * PubVar_RazmakIzmedjuBotuna)
            UltraButton_detalji_page_down.Height = Pnl_Height - UltraButton_detalji_page_down.Location.Y

        Catch ex As Exception
            mod_log_ErrorFileWrite("817328" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Runs each time a different main row becomes active, including the selection made by SetData.
    ''' If CurObj or ActiveRow is Nothing, the resulting exception is logged and the detail panel
    ''' keeps its previous contents.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            ' The helper converts the raw database cell value to application text before it is
            ' used as the lookup key.
            Dim BR_Racuna = mod_convert_data_DB_To_APP_Get_TEXT(UltraGrid_Main.ActiveRow.Cells("BROJ_RACUNA").Value)
            Dim Primka As cls_lanrera_PARTNER_FAKTURA = CurObj.Get_Primka_By_BROJ_RACUNA(BR_Racuna)
            If Primka IsNot Nothing Then
                Display_DETALJI_PRIMKA(Primka)
            Else
                Display_DETALJI_PRIMKA_CLEAR()
            End If

        Catch ex As Exception
            mod_log_ErrorFileWrite("810021" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "Grid"
    ''' <summary>
    ''' First hides every column and disables editing, then makes visible only the columns listed
    ''' below. Their keys must match the column names in DView_Primke.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            'Make all columns visible = false
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' These band-wide defaults set headers to 8 points and cells to 7 points. The
            ' per-column settings further down enlarge only the key columns.
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.False
            UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 7
            UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.Bold = DefaultableBoolean.False

            'Make Columns visible what we need

            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "BROJ_RACUNA", str_Lanrera_GridHeader_BROJ, "", HAlign.Left, HAlign.Left)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "DATUM_RACUNA", str_Lanrera_GridHeader_DATUM, "dd.MM.yyyy HH:mm", HAlign.Left, HAlign.Left)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "DATUM_DOSPJECA", str_Lanrera_GridHeader_D_DOSPIJECA, "dd.MM.yyyy", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "DATUM_KNJIZENJA", str_Lanrera_GridHeader_D_KNJIZENJA, "dd.MM.yyyy", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "DATUM_ISPORUKE", str_Lanrera_GridHeader_D_ISPORUKE, "dd.MM.yyyy", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "PARTNER", str_Lanrera_GridHeader_PARTNER, "", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "PRIMATELJ", str_Lanrera_GridHeader_PRIMATELJ, "N2", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "SKLADISTE", str_Lanrera_GridHeader_SKLADISTE, "", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "KOMERCIJALIST", str_Lanrera_GridHeader_KOMERCIJALIST, "", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "OPERATER", str_Lanrera_GridHeader_OPERATER, "", HAlign.Right, HAlign.Right)

            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "UKUPNO_BEZ_POREZA", str_Lanrera_GridHeader_OSNOVICA, "N2", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "UKUPNO_POREZ", str_Lanrera_GridHeader_PDV, "N2", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main, "UKUPNO_IZNOS", str_Lanrera_GridHeader_UKUPNO, "N2", HAlign.Right, HAlign.Right)


            ' Per-column appearance overrides the band default, so the invoice number and the
            ' totals stand out. UKUPNO_IZNOS is the largest at 11 points.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("BROJ_RACUNA").CellAppearance.FontData.SizeInPoints = 10
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("DATUM_RACUNA").CellAppearance.FontData.SizeInPoints = 8

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("UKUPNO_BEZ_POREZA").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("UKUPNO_POREZ").CellAppearance.FontData.SizeInPoints = 9
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("UKUPNO_IZNOS").CellAppearance.FontData.SizeInPoints = 11

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("BROJ_RACUNA").CellAppearance.ForeColor = Color.White
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("DATUM_RACUNA").CellAppearance.ForeColor = Color.White

            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("UKUPNO_BEZ_POREZA").CellAppearance.ForeColor = Color.White
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("UKUPNO_POREZ").CellAppearance.ForeColor = Color.White
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("UKUPNO_IZNOS").CellAppearance.ForeColor = Color.White

            ' Ordinary rows are light steel blue on black. The selected row is white on a flat
            ' steel blue, with the gradient turned off so the fill is solid.
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.ForeColor = Color.LightSteelBlue
            UltraGrid_Main.DisplayLayout.Override.RowAppearance.BackColor = Color.Black
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.White
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.SteelBlue
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = GradientStyle.None


        Catch ex As Exception
            mod_log_ErrorFileWrite("810022" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Styles the item grid bound to DTable_ARTIKLI. Its column keys carry the var_ prefix, unlike
    ''' the main grid's keys.
    ''' </summary>
    Private Sub UltraGrid_Main_Detalji_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main_Detalji.InitializeLayout
        Try
            'Make all columns visible = false
            mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main_Detalji)

            UltraGrid_Main_Detalji.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main_Detalji.DisplayLayout.Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.False
            UltraGrid_Main_Detalji.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main_Detalji.DisplayLayout.Override.CellAppearance.FontData.Bold = DefaultableBoolean.False

            'Make Columns visible what we need
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_RBR", str_Lanrera_GridHeader_BR, "", HAlign.Left, HAlign.Left)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_ARTIKL", str_Lanrera_GridHeader_SIFRA, "", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_NAZIV", str_Lanrera_GridHeader_ARTIKAL, "", HAlign.Left, HAlign.Left)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_KOLICINA", str_Lanrera_GridHeader_KOLICINA, "N2", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_JMJ", str_Lanrera_GridHeader_JMJ, "", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_CIJENA", str_Lanrera_GridHeader_CIJENA, "N2", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_RABAT_STOPA", str_Lanrera_GridHeader_RABAT, "N2", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_POREZ", str_Lanrera_GridHeader_POREZ, "", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_POREZ_STOPA", str_Lanrera_GridHeader_POREZ_STIPA, "", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_IZNOS_BEZ_POREZA", str_Lanrera_GridHeader_OSNOVICA, "N2", HAlign.Right, HAlign.Right)
            mod_ultra_grid_SetAppereanceOfColumn_RowLayout(UltraGrid_Main_Detalji, "var_IZNOS_MP_POREZ_I_POVNAK", str_Lanrera_GridHeader_POREZ_I_POV_NAK, "N2", HAlign.Right, HAlign.Right)

            ' The item name and the final amount are bold, 10 point and silver, so they stand out
            ' against the gray rows.
            UltraGrid_Main_Detalji.DisplayLayout.Bands(0).Columns("var_NAZIV").CellAppearance.FontData.Bold = DefaultableBoolean.True
            UltraGrid_Main_Detalji.DisplayLayout.Bands(0).Columns("var_IZNOS_MP_POREZ_I_POVNAK").CellAppearance.FontData.Bold = DefaultableBoolean.True

            UltraGrid_Main_Detalji.DisplayLayout.Bands(0).Columns("var_NAZIV").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main_Detalji.DisplayLayout.Bands(0).Columns("var_IZNOS_MP_POREZ_I_POVNAK").CellAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main_Detalji.DisplayLayout.Bands(0).Columns("var_NAZIV").CellAppearance.ForeColor = Color.Silver
            UltraGrid_Main_Detalji.DisplayLayout.Bands(0).Columns("var_IZNOS_MP_POREZ_I_POVNAK").CellAppearance.ForeColor = Color.Silver

            ' In the item grid the selected row inverts to black text on gray.
            UltraGrid_Main_Detalji.DisplayLayout.Override.RowAppearance.ForeColor = Color.Gray
            UltraGrid_Main_Detalji.DisplayLayout.Override.RowAppearance.BackColor = Color.Black
            UltraGrid_Main_Detalji.DisplayLayout.Override.SelectedRowAppearance.ForeColor = Color.Black
            UltraGrid_Main_Detalji.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.Gray
            UltraGrid_Main_Detalji.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = GradientStyle.None

        Catch ex As Exception
            ' This error code is the same one the main grid's layout handler uses.
            mod_log_ErrorFileWrite("810022" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' One handler serves all four main navigation buttons. It passes only the button's Name to the
    ''' helper, so the Name is the only sign of which button was pressed.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_down.Click, UltraButton_page_down.Click, UltraButton_up.Click, UltraButton_page_up.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("324663" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Private Sub UltraButton_NAVIGATION_DETAILS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_detalji_down.Click, UltraButton_detalji_page_down.Click, UltraButton_detalji_up.Click, UltraButton_detalji_page_up.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            ' Dispatch compares designer Name strings. There is no Case Else, so a renamed button
            ' would do nothing when clicked.
            Select Case btn.Name
                Case "UltraButton_detalji_page_up"
                    ' Page up and page down jump to the first and last item rows instead of moving
                    ' by one screen.
                    UltraGrid_Main_Detalji.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.FirstRowInBand)

                Case "UltraButton_detalji_up"
                    UltraGrid_Main_Detalji.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.AboveCell)

                Case "UltraButton_detalji_down"
                    UltraGrid_Main_Detalji.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.BelowCell)

                Case "UltraButton_detalji_page_down"
                    UltraGrid_Main_Detalji.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInBand)

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("324663" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The import button and Cancel share this handler. Both dispatch on the button Name in the
    ''' same way as the navigation handlers.
    ''' </summary>
    Private Sub UltraButton_All_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraButton_POHRANA_U_BLUE_POS.Click, UltraButton_Cancel.Click
        Try
            Dim btn As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case btn.Name
                Case "UltraButton_POHRANA_U_BLUE_POS"
                    StartOption_POHRANA_U_BLUE_POS()

                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("818923" & vbNewLine & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation, then runs the import through the wait form and shows a summary. Any
    ''' exception is logged and reported to the user.
    ''' </summary>
    Public Sub StartOption_POHRANA_U_BLUE_POS()
        Try
            ' The import only goes ahead if the question box returns OK. Any other result leaves
            ' the method without doing anything.
            Using frm_pom As New frm_Lanrera__PUBLIC_messagebox(str_Lanrera_MsgBox_ASK_UNOS_PRIMKI_U_BLUEPOS, Enum_MessageBox.MSG_QUESTION)
                frm_pom.ShowDialog()

                If frm_pom.DialogResult = Windows.Forms.DialogResult.OK Then
                    Using frm_WAIT As New frm_Lanrera__WAIT_WITH_PROGRESS()
                        ' CurObj must be assigned before ShowDialog, because the wait form works
                        ' on it while it is shown. Its counters are read from oRes afterwards.
                        frm_WAIT.CurObj = CurObj
                        frm_WAIT.ShowDialog()

                        Dim msgTXT = ""
                        ' The success headline is chosen only when the error counter is exactly
                        ' zero. A single failure switches to the failure headline, even if other
                        ' invoices were inserted.
                        If frm_WAIT.oRes.Main_Counter_ERROR = 0 Then
                            msgTXT = msgTXT & str_Lanrera_MsgBox_UNOS_PRIMKI_USPJESAN
                        Else
                            msgTXT = msgTXT & str_Lanrera_MsgBox_UNOS_PRIMKI_NEUSPJESAN
                        End If

                        ' The message is built up piece by piece, for example "<success text>
                        ' <inserted label> 5. <duplicates label> 2. <outside-year label> 0.
                        ' <errors label> 0." Each count is followed by a full stop.
                        msgTXT = msgTXT & " " & str_Lanrera_PT_BROJ_UNOSA & " " & frm_WAIT.oRes.Main_Counter_INSERTED.ToString & "."
                        msgTXT = msgTXT & " " & str_Lanrera_PT_BROJ_DUPLIKATA & " " & frm_WAIT.oRes.Main_Counter_DUPLICATED1.ToString & "."
                        msgTXT = msgTXT & " " & str_Lanrera_PT_BROJ_IZVAN_POSL_GODINE & " " & frm_WAIT.oRes.Main_Counter_IZVAN_POSL_GODINE.ToString & "."
                        msgTXT = msgTXT & " " & str_Lanrera_PT_BROJ_GRESAKA & " " & frm_WAIT.oRes.Main_Counter_ERROR.ToString & "."

                        ' The same zero-error test picks the box style, so the headline and the
                        ' icon always agree.
                        If frm_WAIT.oRes.Main_Counter_ERROR = 0 Then
                            Using frm_pom2 As New frm_Lanrera__PUBLIC_messagebox(msgTXT, Enum_MessageBox.MSG_INFO)
                                frm_pom2.ShowDialog()
                            End Using
                        Else
                            Using frm_pom2 As New frm_Lanrera__PUBLIC_messagebox(msgTXT, Enum_MessageBox.MSG_ERROR)
                                frm_pom2.ShowDialog()
                            End Using
                        End If
                    End Using
                End If
            End Using

        Catch ex As Exception
            ' The Using blocks dispose every dialog even when an exception occurs. An error box is
            ' then shown with the failure text only, without any counters.
            mod_log_ErrorFileWrite(ex.ToString)
            Using frm_err As New frm_Lanrera__PUBLIC_messagebox(str_Lanrera_MsgBox_UNOS_PRIMKI_NEUSPJESAN, Enum_MessageBox.MSG_ERROR)
                frm_err.ShowDialog()
            End Using
        End Try
    End Sub

End Class
