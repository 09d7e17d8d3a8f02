''' <summary>
''' Shows a two-level report grid where each parent row is a sirovina record (si_ime, unit, group,
''' category) and each child row is an article record with its normative quantity and price. A
''' caller passes the data object to SetData, which stores it in varCurObj and binds a
''' DataViewManager over its DataSet, sorted by Var_CurrentSortIndex. When the grid binds,
''' InitializeLayout hides every column except a fixed list and applies the skin colours. Function
''' keys and touch-screen buttons call the same StartOption_ methods, so both input modes do the
''' same work. Editing a normative from a child row reloads the whole report and reselects the
''' parent row, and the output options hand varCurObj to the print, PDF, Excel or e-mail routines.
''' </summary>
Public Class frm_Izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA


    ''' <summary>
    ''' Report data shown and exported by this form; it is replaced by SetData and by the reload
    ''' after a normative edit, and the A4, PDF, Excel and e-mail options all read it, so it must be
    ''' set before any of them runs.
    ''' </summary>
    Public varCurObj As cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA
    ''' <summary>
    ''' Rebuilt on every RedisplayAndSort_DataSource_OnGrid call; binding the grid to a manager over
    ''' the whole DataSet, rather than to one table, is what lets the related child table appear as
    ''' band 1.
    ''' </summary>
    Public CurrentDataViewManager As DataViewManager
    ''' <summary>
    ''' Sort choice shared by the grid and the print view: 1, 2 and 3 select si_ime, gs_name or
    ''' sysk_name on the grid and SirovinaName, SirovinaGrupa or SirovinaKategorija on the print
    ''' view. Any other value sets no sort on the new grid view and leaves the print view's sort
    ''' unchanged.
    ''' </summary>
    Public Var_CurrentSortIndex As Integer 'Current Sort Method

    ''' <summary>
    ''' Styles the form through Display_GUI as soon as the designer controls exist, then picks the
    ''' border: FixedSingle when the toolbar setting is on, otherwise None. Any exception is logged,
    ''' and the form is left as far as it got.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.

        Try

            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()

            ' The early Return is what stops the None border below from overriding FixedSingle;
            ' without it, every form of this kind would end up borderless.
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                'USE TOOLBAR ON FORMS
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
                Return
            End If

            'DO NOT USE TOOLBAR ON FORMS
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        Catch ex As Exception
            ' Every handler in this form writes its own code string plus the full exception text
            ' to the log; most of them show nothing to the user and simply carry on.
            mod_log_ErrorFileWrite("240000" & vbNewLine & ex.ToString)
        End Try


    End Sub

    '----------------------------------------------------------------------------------------------------------------
    Private Sub frm_adminMan_PosIzvj_ArtOdrSirovine_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' On load, the captions are set, all parent rows are expanded and the column headers of
        ' both bands are hidden, so the form opens in the compact view that F4 or the
        ' DetNedetPrikaz button toggles.
        Try

            SetAllStaticStrings() 'SET LANGUAGE FOR ALL CAPTIONS
            ' Expanding here shows the child rows of data that was bound before the form appeared;
            ' with no rows there is nothing to expand.
            StartOption_EXPAND_ALL()
            ' Bands(1) must exist, meaning the bound DataSet needs a child relation; otherwise
            ' this line throws and the exception is logged.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240001" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Maps keys to the same actions as the touch buttons: F4 toggles headers, F7 opens the output
    ''' choices, F8 edits the active child row's normative, and Oemplus and OemMinus on the main
    ''' keyboard expand or collapse all. F10 and F11 open the shared calculator and calendar
    ''' dialogs, and Escape closes the form with Cancel. The numeric keypad plus and minus keys are
    ''' not handled here.
    ''' </summary>
    Private Sub frm_adminMan_PosIzvj_ArtOdrSirovine_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        Try

            '---
            If e.KeyCode = Windows.Forms.Keys.F4 Then

                StartOption_DETALJNI_NEDETALJNI_PRIKAZ()

            ElseIf e.KeyCode = Windows.Forms.Keys.F7 Then

                StartOption_TISAK()

            ElseIf e.KeyCode = Windows.Forms.Keys.F8 Then

                StartOption_NORMATIV()

            ElseIf e.KeyCode = Windows.Forms.Keys.Oemplus Then

                StartOption_EXPAND_ALL()

            ElseIf e.KeyCode = Windows.Forms.Keys.OemMinus Then

                StartOption_COLLAPSE_ALL()

                '---
            ElseIf e.KeyCode = Windows.Forms.Keys.F10 Then

                'KALKULATOR
                memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Windows.Forms.Keys.F11 Then

                'KALENDAR
                memFrm_Calendar.ShowDialog()

            ElseIf e.KeyCode = Keys.Escape Then

                ' Setting DialogResult closes a form that was opened with ShowDialog, and the
                ' caller sees Cancel.
                Me.DialogResult = System.Windows.Forms.DialogResult.Cancel

            End If

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240003" & vbNewLine & ex.ToString)
        End Try

    End Sub


    '----------------------------------------------------------------------------------------------------------------
    Public Sub SetAllStaticStrings()

        ' Every caption comes from a global language string, so calling this again after a
        ' language change refreshes the visible texts; the window title and the headline label
        ' share one string.
        Try

            Me.Text = frmReport_PosIzv_SirArt_MainDesc
            lbl_main.Text = frmReport_PosIzv_SirArt_MainDesc

            'BUTTONS
            '---
            UltraButton_DetNedetPrikaz.Text = str_Btn_DETALJNI_NEDETALJNI_PRIKAZ

            '---
            UltraButton_Left.Text = str_Btn_LEFT
            UltraButton_Right.Text = str_Btn_RIGHT
            UltraButton_Minus.Text = str_Btn_MINUS
            UltraButton_Plus.Text = str_Btn_PLUS

            '----
            UltraButton_Tisak.Text = str_Btn_ISPIS

            'LABELS
            '----
            lab_F_options_1.Text = frmReport_PosIzv_SirArt_Foptions_1
            lab_F_options_2.Text = frmReport_PosIzv_SirArt_Foptions_2


        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240004" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '----------------------------------------------------------------------------------------------------------------
    Public Sub SetData(ByVal inObj As cls_izvj_Rest_UDIO_SIROVINA_U_NORMATIVIMA)

        ' Resets the sort to option 1 before rebinding, so every new data object starts sorted by
        ' si_ime. The grid caption then shows the row count of table 0: with 37 parent rows it
        ' reads the caption string, a colon, two spaces and 37. A null inObj makes the caption
        ' line throw, and that is logged.
        Try

            '---
            varCurObj = inObj

            'SORT AND FILTER DATAVIEW ON DATASOURCE
            '---
            Var_CurrentSortIndex = 1
            '---
            RedisplayAndSort_DataSource_OnGrid()

            'UPDATE GRID CAPTION
            UltraGrid_Main.Text = frmSirovineNr_GridCaption & ":  " & varCurObj.ArtOdrSir_DSet.Tables(0).Rows.Count

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240005" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '-------------------------------------------------------------------------------------------------------
    Public Sub RedisplayAndSort_DataSource_OnGrid()

        ' A fresh manager is created each time, so sort settings on the previous one are dropped.
        ' Item(0) holds the view settings of the DataSet's first table, which feeds band 0, so
        ' only the parent rows are sorted by the choice below.
        Try

            '---
            CurrentDataViewManager = New DataViewManager(varCurObj.ArtOdrSir_DSet)

            'SET SORT CRITERIA ZA DATA_VIEW
            Select Case Var_CurrentSortIndex
                Case 1 : CurrentDataViewManager.DataViewSettings.Item(0).Sort = "si_ime"
                Case 2 : CurrentDataViewManager.DataViewSettings.Item(0).Sort = "gs_name"
                Case 3 : CurrentDataViewManager.DataViewSettings.Item(0).Sort = "sysk_name"
            End Select

            'SET DATASOURCE TO GRID
            '---
            UltraGrid_Main.DataSource = CurrentDataViewManager

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240007" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '-----------------------------------------------------------------------------------------------
    Public Sub Sort_DataViewForPrint()

        ' Applies the same Var_CurrentSortIndex choice to the print view held in varCurObj, using
        ' that view's own column names, so a printout can follow the grid order when this runs
        ' before printing.
        Try

            'SET SORT CRITERIA ZA DATA_VIEW
            Select Case Var_CurrentSortIndex
                Case 1 : varCurObj.ArtOdrSir_ViewForPrint.Sort = "SirovinaName"
                Case 2 : varCurObj.ArtOdrSir_ViewForPrint.Sort = "SirovinaGrupa"
                Case 3 : varCurObj.ArtOdrSir_ViewForPrint.Sort = "SirovinaKategorija"
            End Select

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240008" & vbNewLine & ex.ToString)
        End Try

    End Sub

    '-------------------------------------------------------------------------------------------------------------
    Private Sub Display_GUI()

        ' Applies the skin colours and shared control styling, then chooses the layout by program
        ' type. PC hides both button panels and every touch button and shows the two F-options
        ' labels; any other type shows the buttons and hides the labels. It runs from the
        ' constructor, before any data is bound.
        Try

            ' Colours come from the shared ObjSkin_FORMS object, so the form follows the active
            ' skin; the grid back colour is set here and set again in InitializeLayout.
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            '---
            Call SET_GUI_FORMS_LABEL_HEADLINE(Me.lbl_main)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_1)
            Call SET_GUI_FORMS_LABEL_F_OPTIONS(Me.lab_F_options_2)

            '-- ULTRA GRIDOVI I TABELE
            Me.UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor

            '-- ULTRA BUTTONS
            '-----
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DetNedetPrikaz)
            '-----
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Left)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Right)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Minus)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Plus)
            '-----
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Normativ)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)
            '------
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            Call SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            'GUI LOCATION AND POSITION
            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then

                ' Docking the panel and the grid to Fill lets the grid take the space left by the
                ' hidden button panels.
                PanelMain2.Dock = DockStyle.Fill
                UltraGrid_Main.Dock = DockStyle.Fill

                ' In PC mode only the keyboard handlers remain usable, and the two F-options
                ' labels are shown in place of the buttons.
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False
                '----
                UltraButton_DetNedetPrikaz.Visible = False
                UltraButton_Left.Visible = False
                UltraButton_Right.Visible = False
                UltraButton_Minus.Visible = False
                UltraButton_Plus.Visible = False
                '----
                UltraButton_Tisak.Visible = False
                UltraButton_Normativ.Visible = False
                UltraButton_Cancel.Visible = False
                '----
                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False
                '-----
                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True


            Else 'PROGRAM_TYPE.TOUCH_SCREEN SHOW BUTTONS
                '----
                UltraButton_DetNedetPrikaz.Visible = True
                UltraButton_Left.Visible = True
                UltraButton_Right.Visible = True
                UltraButton_Minus.Visible = True
                UltraButton_Plus.Visible = True
                '----
                UltraButton_Tisak.Visible = True
                UltraButton_Normativ.Visible = True
                UltraButton_Cancel.Visible = True
                '----
                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True
                '-----
                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240017" & vbNewLine & ex.ToString)
        End Try

    End Sub


    '----------------------------------------------------------------------------------------------------------------
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As EventArgs) Handles UltraGrid_Main.AfterRowActivate

        Try

            ' Makes each newly activated row the selected one as well, so any change of active row
            ' also gets the selected-row styling set in InitializeLayout.
            UltraGrid_Main.ActiveRow.Selected = True

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240009" & vbNewLine & ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the grid binds a data source. It styles both bands, makes every cell read-only,
    ''' hides all columns and then shows, captions, sizes, formats and aligns a fixed list. Each
    ''' listed column name must exist in the bound tables; otherwise the indexer throws, the error
    ''' is logged and the remaining formatting is skipped.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        Try

            'FORMAT GRID
            '-----------
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            ' With the band headers hidden and each band indented by 20 pixels, child rows sit
            ' visibly under their parent row.
            UltraGrid_Main.DisplayLayout.Bands(1).HeaderVisible = False

            '---
            UltraGrid_Main.DisplayLayout.Bands(0).Indentation = 20
            UltraGrid_Main.DisplayLayout.Bands(1).Indentation = 20

            '---
            UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            'Selektiraj Kolonu Sa Klikom
            '---

            '-----
            UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor

            'BORDER OF CELL
            UltraGrid_Main.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            ' Cell borders take the row back colour (set just above), so the lines between cells
            ' blend into the row and only the row border colour stands out.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_RowBorderColor

            UltraGrid_Main.DisplayLayout.Bands(1).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_RowBorderColor

            'HEADER
            '-----
            UltraGrid_Main.DisplayLayout.CaptionAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.CaptionAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor

            '---
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            '---
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_ForeColor


            'ROW
            '---
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            '---
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor

            'Selected_ROW
            '---
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2
            '---
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor2
            'Selected Row efekt
            '---
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ' Selected rows in both bands get a vertical gradient between the BackColor and
            ' BackColor2 set above, plus bold text, which is set both for the whole layout and for
            ' each band.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            'SCROLL BAR
            '----
            UltraGrid_Main.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor

            'HIDDE ALL CELLS IN BANDS
            '----
            Dim Band_Articles As Integer = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            ' Each column count is read once per band, and the loops below cover every column of
            ' that band.
            Dim Band_Normativi As Integer = UltraGrid_Main.DisplayLayout.Bands(1).Columns.Count

            ' Each column is made NoEdit and hidden first, so any column that later appears in the
            ' data stays invisible unless it is listed below.
            For Band0_ColIndex As Integer = 0 To Band_Articles - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(Band0_ColIndex).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(Band0_ColIndex).Hidden = True
            Next
            For Band1_ColIndex As Integer = 0 To Band_Normativi - 1
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(Band1_ColIndex).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(Band1_ColIndex).Hidden = True
            Next

            'COLUMNS SHOW
            '---
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Hidden = False 'SIROVINA NAZIV
            ' Only these four parent columns and the seven child columns below become visible;
            ' si_id_pk and no_article_id_fk stay hidden but are still read from the row cells by
            ' StartOption_NORMATIV.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Hidden = False 'JMJ
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").Hidden = False 'GRUPA SIROVINA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Hidden = False 'KATEGORIJA SIROVINA

            '---
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").Hidden = False 'NORMATIV
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").Hidden = False 'SIFRA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Hidden = False 'NAZIV ARTIKLA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_jmj").Hidden = False 'JMJ
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("syak_name").Hidden = False 'KATEGORIJA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ga_name").Hidden = False 'GRUPA ARTIKALA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").Hidden = False 'CIJENA

            'HEADERS LABEL
            '----
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Header.Caption = str_GridHeader_NAZIV_SIROVINE
            ' si_jmj and ar_jmj share one caption string, as do sysk_name and syak_name, so
            ' changing either string renames the headers in both bands.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Header.Caption = str_GridHeader_JMJ
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Header.Caption = str_GridHeader_KATEGORIJA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").Header.Caption = str_GridHeader_GRUPA_SIROVINA
            '----
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").Header.Caption = str_GridHeader_NORMATIV
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").Header.Caption = str_GridHeader_SIFRA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Header.Caption = str_GridHeader_NAZIV_ARTIKLA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_jmj").Header.Caption = str_GridHeader_JMJ
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").Header.Caption = str_GridHeader_CIJENA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("syak_name").Header.Caption = str_GridHeader_KATEGORIJA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ga_name").Header.Caption = str_GridHeader_GRUPA_ARTIKALA

            'WIDTH OF COL
            '---
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Width = 200
            ' Widths are in pixels: band 0 adds up to 530 (200+80+120+130) and band 1 to 740, so
            ' the child band is wider than its parent even before the 20-pixel indentation.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Width = 120
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").Width = 130
            '----
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Width = 190
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_jmj").Width = 60
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("syak_name").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ga_name").Width = 120

            'FORMATIRANJE
            '---
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").Format = "N4"
            ' no_kolicina shows four decimals and ar_cijena shows two, using standard .NET numeric
            ' format strings with group separators; for example, 1234.5 appears as 1,234.5000 and
            ' 1,234.50 under an English culture, and the separators follow the current culture.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").Format = "N2"

            'Align CELL TEXT
            '---
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            ' In band 0 only the name column is left-aligned, while unit, category and group are
            ' right-aligned; the header alignment further down matches each column so captions sit
            ' over their values.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            '---
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_jmj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("syak_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ga_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            'HEADERS Text
            '------
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("gs_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            '------
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_jmj").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("syak_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ga_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240010" & vbNewLine & ex.ToString)
        End Try


    End Sub

    ''' <summary>
    ''' Typing a character in the grid jumps to the next parent row whose si_ime starts with that
    ''' character; the Char is converted to a one-letter string for the search.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            mod_ultra_grid_SelectRow_ByFirstLetter_2(UltraGrid_Main, "si_ime", e.KeyChar)
        Catch ex As Exception
            mod_log_ErrorFileWrite("6223334" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Selektira red u gridu, prema zadanom filteru iz kolone
    ''' Prvo pretrazuje od currentplje prema dole, pa onda od pozicije 0 do currentpoz
    ''' </summary>
    ''' <param name="inGrid"></param>
    ''' <param name="v_ColumnName"></param>
    ''' <param name="SearchLetter"></param>
    ''' <remarks></remarks>
    Public Sub mod_ultra_grid_SelectRow_ByFirstLetter_2(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal v_ColumnName As String, ByVal SearchLetter As String)

        ' Searches forward from the row after the active one to the end, then wraps to the first
        ' row and continues up to and including the active row. The first parent row whose column
        ' value starts with SearchLetter, ignoring case, is selected and activated. Example with
        ' rows Sol, Jaja, Sir and Jaja active: typing s finds Sir at index 2. Typing s again from
        ' Sir finds nothing after it, so the second loop returns Sol at index 0.
        Try

            'Local Variables
            '---
            Dim s_Celija As String
            Dim s_PrvoSlovoCelije As String
            Dim v_RowCount As Integer
            Dim v_CurrentPos As Integer

            'KOLIKO IMA REDOVA
            '---
            v_RowCount = inGrid.Rows.Count

            'KOJI JE TRENUTNI RED U TABELI
            'Postavlja tražilo na currentni red u tabeli
            If Not inGrid.ActiveRow Is Nothing Then
                ' Without an active row there is no starting point, so nothing is selected.
                v_CurrentPos = inGrid.ActiveRow.Index
            Else
                Return
            End If

            'PRETRAŽI DOLE
            '---
            For Row_Index As Integer = v_CurrentPos + 1 To v_RowCount - 1

                'Pronadi celiju
                '---
                s_Celija = inGrid.Rows(Row_Index).Cells(v_ColumnName).Value

                '---
                s_PrvoSlovoCelije = s_Celija.Substring(0, 1)

                'KOD PARENT i CHILD
                '---
                If inGrid.Rows(Row_Index).HasParent = False Then

                    'Usporedi
                    '---
                    If s_PrvoSlovoCelije.ToLower = SearchLetter.ToLower Then
                        'selektiranje reda
                        '---
                        inGrid.Rows(Row_Index).Selected = True
                        '---
                        inGrid.Rows(Row_Index).Activate()
                        ' Returning here stops at the first match, so later rows with the same
                        ' first letter are reached only by typing the letter again.
                        Return
                    End If

                End If

            Next

            'PRETRAŽI OD POČETKA GORE  "CurrentPos - 1"
            '---
            For Row_Index As Integer = 0 To v_CurrentPos

                'Pronadi celiju
                '---
                s_Celija = inGrid.Rows(Row_Index).Cells(v_ColumnName).Value

                '---
                s_PrvoSlovoCelije = s_Celija.Substring(0, 1)

                'KOD PARENT i CHILD
                '---
                If inGrid.Rows(Row_Index).HasParent = False Then

                    'Usporedi
                    '---
                    If s_PrvoSlovoCelije.ToLower = SearchLetter.ToLower Then
                        'selektiranje reda
                        '---
                        inGrid.Rows(Row_Index).Selected = True
                        '---
                        inGrid.Rows(Row_Index).Activate()
                        ' Reached only when nothing matched after the active row; if the only
                        ' match is the active row itself, it is selected again and stays active.
                        Return
                    End If


                End If
            Next


        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("3006003561" & vbNewLine & ex.ToString)
        End Try

    End Sub


    '---------------------------------------------------------------------------------------------------------
    '--------------------------------------------- BUTTTONS ------------------------------------------------
    '---------------------------------------------------------------------------------------------------------
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        ' Stacks the four navigation buttons vertically with var_RazmakIzmedjuBotuna between them.
        ' The / operator yields a Double, which is rounded when it is stored in the Integer.
        ' Example with height 401 and a gap of 4: (401 - 12) / 4 = 97.25, giving 97. The tops are
        ' then 0, 101, 202 and 303, and the last button is stretched to 401 - 303 = 98 so the
        ' stack reaches the panel's bottom.
        Try

            'Local Variable
            '---
            Dim v_BtnCount As Integer = 4
            Dim v_PanelHeight As Integer

            '---
            v_PanelHeight = Panel_Buttons_UpDown.Height

            'Button Height
            '---
            Dim v_BtnHeight As Integer = (v_PanelHeight - ((v_BtnCount - 1) * var_RazmakIzmedjuBotuna)) / v_BtnCount

            'Button Height
            '---
            UltraButton_page_up.Height = v_BtnHeight
            UltraButton_up.Height = v_BtnHeight
            UltraButton_down.Height = v_BtnHeight
            UltraButton_page_down.Height = v_BtnHeight

            'Location X Locked, Location Y Increment
            '---
            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            ' Each top is n button heights plus n gaps, for n from 0 to 3, while X keeps its
            ' designer value.
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, v_BtnHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, 2 * v_BtnHeight + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, 3 * v_BtnHeight + (3 * var_RazmakIzmedjuBotuna))
            ' Giving the last button the leftover height absorbs the rounding, so it can be a
            ' pixel or so taller or shorter than the others.
            UltraButton_page_down.Height = v_PanelHeight - UltraButton_page_down.Location.Y

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("244418" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Lays out the eight bottom buttons in one row the same way. Example with width 800 and a gap
    ''' of 4: (800 - 28) / 8 = 96.5, which rounds to the even value 96. The left edges then step by
    ''' 100, Cancel starts at 700, and its width becomes 800 - 700 = 100 to fill the rest.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try

            'Local Variable
            '---
            Dim v_BtnCount As Integer = 8
            Dim v_PanelWidth As Integer

            '---
            v_PanelWidth = Panel_Bottom_Buttons.Width

            'Button Width
            '---
            Dim v_BtnWidth As Integer = (v_PanelWidth - ((v_BtnCount - 1) * var_RazmakIzmedjuBotuna)) / v_BtnCount

            'Button Width Adaption
            '---
            UltraButton_DetNedetPrikaz.Width = v_BtnWidth

            '----
            UltraButton_Left.Width = v_BtnWidth
            UltraButton_Right.Width = v_BtnWidth
            UltraButton_Minus.Width = v_BtnWidth
            UltraButton_Plus.Width = v_BtnWidth

            '-----
            UltraButton_Tisak.Width = v_BtnWidth
            UltraButton_Normativ.Width = v_BtnWidth
            UltraButton_Cancel.Width = v_BtnWidth

            'Location X Increment, Location Y Locked
            '---
            UltraButton_DetNedetPrikaz.Location = New Point(0, UltraButton_DetNedetPrikaz.Location.Y)

            '----
            UltraButton_Left.Location = New Point(v_BtnWidth + var_RazmakIzmedjuBotuna, UltraButton_Left.Location.Y)
            ' Each left edge is n button widths plus n gaps, for n from 0 to 7, while Y keeps its
            ' designer value.
            UltraButton_Right.Location = New Point(2 * v_BtnWidth + (2 * var_RazmakIzmedjuBotuna), UltraButton_Right.Location.Y)
            UltraButton_Minus.Location = New Point(3 * v_BtnWidth + (3 * var_RazmakIzmedjuBotuna), UltraButton_Minus.Location.Y)
            UltraButton_Plus.Location = New Point(4 * v_BtnWidth + (4 * var_RazmakIzmedjuBotuna), UltraButton_Plus.Location.Y)

            '-----
            UltraButton_Tisak.Location = New Point(5 * v_BtnWidth + (5 * var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)
            UltraButton_Normativ.Location = New Point(6 * v_BtnWidth + (6 * var_RazmakIzmedjuBotuna), UltraButton_Normativ.Location.Y)
            UltraButton_Cancel.Location = New Point(7 * v_BtnWidth + (7 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' The X positions assume the order DetNedetPrikaz, Left, Right, Minus, Plus, Tisak,
            ' Normativ, Cancel; stretching Cancel absorbs the rounding remainder.
            UltraButton_Cancel.Width = v_PanelWidth - UltraButton_Cancel.Location.X

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("244419" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All four scroll buttons share this handler; the shared grid routine gets only the grid and
    ''' the button's Name, so the designer names are part of how each button works.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_up.Click, UltraButton_page_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try


            Dim btnCommandSender As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            mod_ultra_grid_NavigateBtnPresseed(Me.UltraGrid_Main, btnCommandSender.Name)

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("12245556" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the control Name rather than the control reference, so a renamed button falls
    ''' through the Select Case and does nothing. Left and Right send simulated arrow keys through
    ''' Keyboard_SimulateClick, and the other cases call the same StartOption_ methods the function
    ''' keys use.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton_Cancel.Click, UltraButton_Minus.Click, UltraButton_Plus.Click, UltraButton_Right.Click, UltraButton_Left.Click, UltraButton_DetNedetPrikaz.Click, UltraButton_Normativ.Click, UltraButton_Tisak.Click
        Try

            Dim btnCommandSender As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            Select Case btnCommandSender.Name
                Case "UltraButton_DetNedetPrikaz"
                    StartOption_DETALJNI_NEDETALJNI_PRIKAZ()
                Case "UltraButton_Left"
                    Keyboard_SimulateClick("Arrow_left")
                Case "UltraButton_Right"
                    Keyboard_SimulateClick("Arrow_right")
                Case "UltraButton_Minus"
                    StartOption_COLLAPSE_ALL()
                Case "UltraButton_Plus"
                    StartOption_EXPAND_ALL()
                Case "UltraButton_Tisak"
                    StartOption_TISAK()
                Case "UltraButton_Normativ"
                    StartOption_NORMATIV()
                Case "UltraButton_Cancel"
                    ' Closes the dialog with Cancel, the same way Escape does in the key handler.
                    Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
            End Select

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240023" & vbNewLine & ex.ToString)
        End Try
    End Sub


    '----------------------------------------------------------------------------------------------------------------
    Public Sub StartOption_DETALJNI_NEDETALJNI_PRIKAZ()

        ' Reads only band 0's header state and sets both bands to the opposite, so the two bands
        ' stay in step even if band 1 was changed elsewhere.
        Try

            'SET COLUMNS VISABLE
            '---
            If UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True Then
                '---
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
            Else
                '---
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = True
            End If

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EXPAND_ALL()

        ' Expands the parent rows through the shared grid helper; it also runs on load and after a
        ' data reload, so child rows are visible again.
        Try

            '---
            mod_ultra_grid_ExpandAll(UltraGrid_Main)

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240012" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_COLLAPSE_ALL()

        ' Collapses the rows through the shared grid helper; it is reached by the OemMinus key and
        ' the Minus button.
        Try

            '---
            mod_ultra_grid_CollapseAll(UltraGrid_Main)

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("240013" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Opens the normative editor for the article in the active child row; a parent row, or no
    ''' active row, does nothing. The parent's si_id_pk is kept so that row can be reselected after
    ''' a reload. The child's no_article_id_fk and ar_naziv, together with that article's normative
    ''' list from the database, fill the object passed to the editor.
    ''' </summary>
    Public Sub StartOption_NORMATIV()

        Try

            Dim row_SELECTED As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim NORMATIV_LISTA As DataTable
            Dim v_ID_SIROVINA As Integer
            Dim v_ID_ARTIKAL As Integer
            Dim v_NAZIV_ARTIKAL As String

            '---
            Dim varFormItem_NORMATIV As New frm_Osnovno_ARTIKLI_NORMATIV_Item

            '------------------------------------------------------------------------
            'IDENTIFICIRAJ ODABRANU OPCIJU IZ CHILDA
            '### tj. sirovinu odabranu iz PARENT REDA !!! 
            '---
            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                'AKO JE CHILD RED
                '---
                If UltraGrid_Main.ActiveRow.HasParent = True Then

                    '++++++++++++++++++++++++++++++++++++++++++++++++
                    'UZMI SIROVINA _ID
                    '++++++++++++++++++++++++++++++++++++++++++++++++
                    '---
                    v_ID_SIROVINA = mod_convert_data_DB_To_APP_Get_INTEGER(UltraGrid_Main.ActiveRow.ParentRow.Cells("si_id_pk").Value)
                    '----
                    row_SELECTED = UltraGrid_Main.ActiveRow

                    'Uzmi index artikla
                    '---
                    v_ID_ARTIKAL = mod_convert_data_DB_To_APP_Get_INTEGER(row_SELECTED.Cells("no_article_id_fk").Value)
                    ' The conversion helpers turn the raw cell values into the Integer and String
                    ' the normative object expects.
                    v_NAZIV_ARTIKAL = mod_convert_data_DB_To_APP_Get_TEXT(row_SELECTED.Cells("ar_naziv").Value)

                    'POZOVI ARTIKAL NORMATIV
                    '---
                    NORMATIV_LISTA = var_DatabaseObject.DBase_Get_NORMATIVI_LISTA(v_ID_ARTIKAL)

                    '------
                    Dim FormNorm As frm_Osnovno_ARTIKLI_NORMATIV_Item
                    Dim ArtiklObj As cls_osn_ARTIKAL_Normativ

                    'INSTANCIRAJ NOVI FORM
                    '----
                    FormNorm = New frm_Osnovno_ARTIKLI_NORMATIV_Item
                    ' A new editor form and a new normative object are created on each call, so no
                    ' state carries over from one edit to the next.
                    ArtiklObj = New cls_osn_ARTIKAL_Normativ
                    '----
                    ArtiklObj.Article_ID = v_ID_ARTIKAL
                    ArtiklObj.Article_Name = v_NAZIV_ARTIKAL
                    ArtiklObj.Article_Normativ_DTable = NORMATIV_LISTA
                    '----
                    FormNorm.DisplayData(ArtiklObj)
                    ' ShowDialog blocks until the editor closes; Refresh and DoEvents then repaint
                    ' this form before any reload starts.
                    FormNorm.ShowDialog()
                    '----
                    Me.Refresh()
                    System.Windows.Forms.Application.DoEvents()

                    '------
                    If FormNorm.DialogResult = Windows.Forms.DialogResult.OK Then

                        'FILL AGAIN DATA IN DATABASE
                        '----
                        If FormNorm.var_GridDirty Then
                            'Popuni podatke iz baze
                            '---
                            varCurObj = var_DatabaseObject.DBase_Izvjesca_Get_UDIO_SIROVINA_NORMATIVI(-1)
                            '---
                            SetData(varCurObj)
                            '---
                            StartOption_EXPAND_ALL()
                            ' The reload goes through SetData, which rebinds the grid and resets
                            ' the sort to option 1. The headers are then hidden again so the form
                            ' returns to its compact view, and the parent row is found by its
                            ' si_id_pk because row positions may have changed.
                            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
                            UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
                            '---
                            mod_ultra_grid_SelectRow(UltraGrid_Main, "si_id_pk", v_ID_SIROVINA)
                        End If

                    End If
                    ' The editor is disposed after its DialogResult and var_GridDirty have been
                    ' read.
                    FormNorm.Dispose()

                End If

            End If
            varFormItem_NORMATIV.Dispose()

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("235015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the output selector with its POS print button disabled, then runs the option matching
    ''' v_Selected_Index: 2 is A4 print, 3 is PDF, 4 is Excel and 5 is e-mail. Any other index runs
    ''' nothing.
    ''' </summary>
    Public Sub StartOption_TISAK()
        Try

            '---
            Dim varForm_PRINT_SELECT As New frm_Pub_PRINT_SELECT
            '---
            varForm_PRINT_SELECT.btn_print_pos.Enabled = False
            '---
            varForm_PRINT_SELECT.ShowDialog()
            '---
            Me.Refresh()
            ' Refresh and DoEvents let this form repaint the area the selector covered before the
            ' chosen output starts.
            System.Windows.Forms.Application.DoEvents()

            '---
            Select Case varForm_PRINT_SELECT.v_Selected_Index


                Case 2 'PRINT_A4
                    StartOption_PRINT_A4()

                    '---
                Case 3 'PRINT_PDF
                    StartOption_CREATE_PDF()

                Case 4 'EXCEL
                    StartOption_CREATE_EXCEL()

                Case 5 'EMAL
                    StartOption_EMAIL_SEND()

            End Select

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("3495600" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_PRINT_A4()
        Try

            Dim varFrmPrintPOS_A4 As frm_Pub_PRINT_A4

            '---
            varFrmPrintPOS_A4 = New frm_Pub_PRINT_A4
            ' The print form receives varCurObj and the report's print index before ShowDialog, so
            ' it already holds the report when it appears.
            varFrmPrintPOS_A4.StartPrint_A4_SetData(varCurObj, Enum_PrintIndex.PRINT_IZVJ_ARTIKLI_ODREDENE_SIROVINE)
            varFrmPrintPOS_A4.ShowDialog()

        Catch ex As Exception
            '---
            mod_log_ErrorFileWrite("3495601" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_PDF()
        Try

            Dim vReportName As String

            '------------------------------------------------------------------------------
            vReportName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_ARTIKLI_ODREDENE_SIROVINE
            ' The report name is built from the two trimmed location settings and the report
            ' title; for example, the values P1 and 2 give P1_2, a space, then the title.
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_ARTIKLI_ODREDENE_SIROVINE, vReportName, varCurObj)

        Catch ex As Exception
            '----
            Dim varForm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            ' Unlike the grid and key handlers, the output options also show the error to the
            ' user; the message box gets only ex.Message, while the log gets the full exception
            ' text.
            varForm_Pub_MESSAGEBOX.ShowDialog()
            '---
            mod_log_ErrorFileWrite("3495602" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_CREATE_EXCEL()
        Try

            Dim vReportName As String

            '----------------------------------------------------------------------------
            vReportName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_ARTIKLI_ODREDENE_SIROVINE
            ' Uses the same naming scheme as the PDF option, and also passes the on-screen grid so
            ' the Excel routine has it alongside varCurObj.
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_ARTIKLI_ODREDENE_SIROVINE, vReportName, varCurObj, UltraGrid_Main)

        Catch ex As Exception
            '----
            Dim varForm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            varForm_Pub_MESSAGEBOX.ShowDialog()
            '----
            mod_log_ErrorFileWrite("3495603" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub StartOption_EMAIL_SEND()
        Try

            Dim vReportName As String

            '------------------------------------------------------------------------------
            vReportName = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & str_Report_Title_ARTIKLI_ODREDENE_SIROVINE
            ' Uses the same naming scheme and sends the report through the e-mail routine; any
            ' error is shown in a message box and logged.
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_ARTIKLI_ODREDENE_SIROVINE, vReportName, varCurObj)

        Catch ex As Exception
            '----
            Dim varForm_Pub_MESSAGEBOX As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            varForm_Pub_MESSAGEBOX.ShowDialog()
            '----
            mod_log_ErrorFileWrite("3495604" & vbNewLine & ex.ToString)
        End Try
    End Sub
   
End Class
