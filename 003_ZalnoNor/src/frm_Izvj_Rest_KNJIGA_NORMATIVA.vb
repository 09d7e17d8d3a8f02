''' <summary>
''' Shows a two-level grid of articles with their raw-material rows beneath them, and lets the user
''' re-sort, expand, collapse, inspect an article, edit its normative and export the list. A caller
''' is expected to construct the form, pass the report object through SetData, and then show it.
''' SetData stores that object in CurrObj and binds a freshly sorted DataViewManager to the grid,
''' which raises the InitializeLayout handler that sets up every column. Function keys and on-screen
''' buttons both route to the same StartOption_ methods, so either input path gives the same
''' behaviour. Var_CurrentSortIndex is the shared sort state: the sort dialog writes it and
''' RedisplayAndSort_DataSource_OnGrid reads it. Every method catches its own exceptions and writes
''' them to the error log with a numeric tag instead of passing them to the caller.
''' </summary>
Public Class frm_Izvj_Rest_KNJIGA_NORMATIVA

    ''' <summary>
    ''' Report object currently displayed. SetData sets it, StartOption_NORMATIV replaces it with a
    ''' reloaded copy, and the sort and export methods read its data set and filter from it.
    ''' </summary>
    Private CurrObj As cls_izvj_Rest_KNJIGA_NORMATIVA
    ''' <summary>
    ''' Rebuilt from CurrObj's data set on every re-sort and bound as the grid's data source.
    ''' </summary>
    Public CurrentDataViewManager As DataViewManager

    ''' <summary>
    ''' Chosen ordering, 1 to 4, matching the SortIndex values in GetOrderDatatable; SetData resets
    ''' it to 1, which is article code.
    ''' </summary>
    Public Var_CurrentSortIndex As Integer


    ''' <summary>
    ''' Skin and visibility setup runs right after InitializeComponent so that the controls exist.
    ''' The border style then follows the toolbar setting: a fixed single border when it is on, no
    ''' border at all when it is off.
    ''' </summary>
    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.

            Display_GUI()

            'FORM DISPLAY AND BEHAVIOUR
            If varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If

        Catch ex As Exception
            ' Each Catch in this class logs a numeric tag followed by the full exception text and
            ' does not rethrow, so a failure here still yields a form, possibly only partly set
            ' up.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235000" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Touches Bands(1), which exists only after a data source with a second band is bound, so
    ''' SetData should already have been called; otherwise the index fails and the Catch logs it.
    ''' Column headers start hidden, giving the compact view, and every article starts expanded.
    ''' </summary>
    Private Sub frm_adminMan_KnjigaNormativa_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            SetAllStaticStrings()

            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False


            StartOption_EXPAND_ALL()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235001" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Function keys mirror the on-screen buttons: F2 order, F4 detailed/compact toggle, F7 output
    ''' menu, F8 normative editor, plus and minus expand and collapse, Enter opens article details.
    ''' Any other key does nothing.
    ''' </summary>
    Private Sub frm_adminMan_KnjigaNormativa_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        Try
            If e.KeyCode() = Keys.F2 Then

                StartOption_REDOSLIJED()

            ElseIf e.KeyCode() = Keys.F4 Then

                StartOption_DETALJNI_NEDETALJNI_PRIKAZ()

            ElseIf e.KeyCode() = Keys.F7 Then

                StartOption_TISAK()

            ElseIf e.KeyCode() = Keys.F8 Then

                StartOption_NORMATIV()

            ElseIf e.KeyCode() = Keys.Oemplus Then

                StartOption_EXPAND_ALL()

            ElseIf e.KeyCode() = Keys.OemMinus Then

                StartOption_COLLAPSE_ALL()

            ElseIf e.KeyCode() = Keys.Enter Then

                StartOption_DETALJI_ARTIKLA()

            ElseIf e.KeyCode() = Keys.Escape Then

                ' Setting Cancel as the dialog result closes the form when it is shown modally.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235003" + vbNewLine + ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Called from Load, so the captions reflect the language strings in effect when the form is
    ''' shown rather than when it was constructed.
    ''' </summary>
    Sub SetAllStaticStrings()
        Try
            Me.Text = mod_LANGUAGE.frmReport_KnjigaNormativa_MainLabel
            lbl_main.Text = mod_LANGUAGE.frmReport_KnjigaNormativa_MainLabel


            UltraButton_Redoslijed.Text = str_Btn_REDOSLIJED
            UltraButton_DetNedetPrikaz.Text = str_Btn_DETALJNI_NEDETALJNI_PRIKAZ

            UltraButton_Left.Text = str_Btn_LEFT
            UltraButton_Right.Text = str_Btn_RIGHT
            UltraButton_Minus.Text = str_Btn_MINUS
            UltraButton_Plus.Text = str_Btn_PLUS
            UltraButton_DetaljiArtikla.Text = str_Btn_DETALJI_ARTIKLA
            UltraButton_Tisak.Text = str_Btn_ISPIS

            lab_F_options_1.Text = mod_LANGUAGE.frmReport_KnjigaNormativa_Foptions_1
            lab_F_options_2.Text = mod_LANGUAGE.frmReport_KnjigaNormativa_Foptions_2

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235004" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the list offered by the sort dialog. The SortIndex values 1 to 4 must stay aligned
    ''' with the Select Case in RedisplayAndSort_DataSource_OnGrid, because the dialog hands back
    ''' the chosen row's SortIndex and that number alone decides the sort column. On failure it logs
    ''' and returns Nothing.
    ''' </summary>
    Public Function GetOrderDatatable() As DataTable
        Try

            Dim dtx As New DataTable
            dtx.Columns.Add("SortIndex", Type.GetType("System.Int32"))
            dtx.Columns.Add("SortByName", Type.GetType("System.String"))

            dtx.Rows.Add(1, mod_LANGUAGE.str_SortBy_SIFRA_ARTIKLA)
            dtx.Rows.Add(2, mod_LANGUAGE.str_SortBy_NAZIV_ARTIKLA)
            dtx.Rows.Add(3, mod_LANGUAGE.str_SortBy_KATEGORIJA)
            dtx.Rows.Add(4, mod_LANGUAGE.str_SortBy_CIJENA)

            Return dtx

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235005" + vbNewLine + ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Stores the report object and resets the order to 1, so the grid always opens sorted by
    ''' article code. It then shows the article count and filter name and binds the grid. A Nothing
    ''' argument throws at the row count and is only logged, which leaves the grid unbound.
    ''' </summary>
    Public Sub SetData(inDObj As cls_izvj_Rest_KNJIGA_NORMATIVA)
        Try
            CurrObj = inDObj

            Var_CurrentSortIndex = 1

            ' Counts the rows of the first table only, the article rows that band 0 shows, not the
            ' raw-material lines.
            lbl_nr.Text = mod_LANGUAGE.frmReport_KnjigaNormativa_NumberOfArticles & " " & inDObj.KnjigaNormativa_DSet.Tables(0).Rows.Count
            lbl_filter.Text = mod_LANGUAGE.str_FILTER + ": " + inDObj.FilterName
            RedisplayAndSort_DataSource_OnGrid()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235006" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps the whole data set in a new DataViewManager, sets the sort only on the view settings
    ''' of the first table, and binds the result. For example, index 2 sorts by ar_naziv, and the
    ''' label then reads the order caption followed by the article-name caption. An index outside 1
    ''' to 4 binds the data without a sort and leaves the label as it was.
    ''' </summary>
    Public Sub RedisplayAndSort_DataSource_OnGrid()
        Try
            CurrentDataViewManager = New DataViewManager(CurrObj.KnjigaNormativa_DSet)

            Select Case Var_CurrentSortIndex
                Case 1
                    CurrentDataViewManager.DataViewSettings(0).Sort = "ar_sifra"
                    lbl_period.Text = mod_LANGUAGE.str_REDOSLIJED + " " + mod_LANGUAGE.str_SortBy_SIFRA_ARTIKLA
                Case 2
                    CurrentDataViewManager.DataViewSettings(0).Sort = "ar_naziv"
                    lbl_period.Text = mod_LANGUAGE.str_REDOSLIJED + " " + mod_LANGUAGE.str_SortBy_NAZIV_ARTIKLA
                Case 3
                    CurrentDataViewManager.DataViewSettings(0).Sort = "syak_name"
                    lbl_period.Text = mod_LANGUAGE.str_REDOSLIJED + " " + mod_LANGUAGE.str_SortBy_KATEGORIJA
                Case 4
                    CurrentDataViewManager.DataViewSettings(0).Sort = "ar_cijena"
                    lbl_period.Text = mod_LANGUAGE.str_REDOSLIJED + " " + mod_LANGUAGE.str_SortBy_CIJENA
            End Select


            ' Assigning the data source makes the grid rebuild its bands, which raises
            ' InitializeLayout and reapplies all column settings.
            UltraGrid_Main.DataSource = CurrentDataViewManager
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235007" + vbNewLine + ex.ToString)
        End Try
    End Sub
    Public Sub Sort_DataViewForPrint()
        Try
            Select Case Var_CurrentSortIndex
                Case 1
                    CurrObj.KnjigaNormativa_ViewForPrint.Sort = "ArticleSifra"
                Case 2
                    CurrObj.KnjigaNormativa_ViewForPrint.Sort = "ArticleName"
                Case 3
                    CurrObj.KnjigaNormativa_ViewForPrint.Sort = "ArticleVrijemeKreiranja"
                Case 4
                    CurrObj.KnjigaNormativa_ViewForPrint.Sort = "ArticleKategorija"
                Case 5
                    CurrObj.KnjigaNormativa_ViewForPrint.Sort = "ArticleCijena"

            End Select


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235008" + vbNewLine + ex.ToString)
        End Try

    End Sub


    ''' <summary>
    ''' Applies skin colours and picks the layout by program type. On the PC type the grid fills the
    ''' form, the button panels and every button are hidden, and the F-key hint labels are shown
    ''' instead. On any other type the buttons are shown and the hint labels hidden.
    ''' </summary>
    Private Sub Display_GUI()

        Try
            Me.BackColor = ObjSkin_FORMS.Form_BackColor

            SET_GUI_FORMS_LABEL_HEADLINE(lbl_main)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_period)
            SET_GUI_FORMS_LABEL_HEADLINE(lbl_filter)

            SET_GUI_FORMS_LABEL_COUNT(lbl_nr)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_1)
            SET_GUI_FORMS_LABEL_F_OPTIONS(lab_F_options_2)

            UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Redoslijed)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DetNedetPrikaz)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Left)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Right)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Minus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Plus)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_DetaljiArtikla)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Normativ)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Tisak)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_Cancel)

            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_up)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_down)
            SET_GUI_FORMS_ULTRA_BUTTON(UltraButton_page_down)

            If varConfig_LICENCE_WORK.var_PROGRAM_TYPE_ENUM = Enum_PROGRAM_TYPE.PC Then
                UltraGrid_Main.Dock = DockStyle.Fill
                Panel_Buttons_UpDown.Visible = False
                Panel_Bottom_Buttons.Visible = False

                UltraButton_Redoslijed.Visible = False
                UltraButton_DetNedetPrikaz.Visible = False
                UltraButton_Left.Visible = False
                UltraButton_Right.Visible = False
                UltraButton_Minus.Visible = False
                UltraButton_Plus.Visible = False
                UltraButton_DetaljiArtikla.Visible = False
                UltraButton_Normativ.Visible = False
                UltraButton_Tisak.Visible = False

                UltraButton_Cancel.Visible = False

                UltraButton_page_up.Visible = False
                UltraButton_up.Visible = False
                UltraButton_down.Visible = False
                UltraButton_page_down.Visible = False

                lab_F_options_1.Visible = True
                lab_F_options_2.Visible = True

            Else
                UltraButton_Redoslijed.Visible = True
                UltraButton_DetNedetPrikaz.Visible = True
                UltraButton_Left.Visible = True
                UltraButton_Right.Visible = True
                UltraButton_Minus.Visible = True
                UltraButton_Plus.Visible = True
                UltraButton_DetaljiArtikla.Visible = True
                UltraButton_Normativ.Visible = True
                UltraButton_Tisak.Visible = True

                UltraButton_Cancel.Visible = True

                UltraButton_page_up.Visible = True
                UltraButton_up.Visible = True
                UltraButton_down.Visible = True
                UltraButton_page_down.Visible = True

                lab_F_options_1.Visible = False
                lab_F_options_2.Visible = False

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235020" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Stacks the four scroll buttons to fill the panel height with a fixed gap between them. With
    ''' a height of 400 and a gap of 5, (400 − 3×5) / 4 = 96.25, stored as 96, so the buttons sit at
    ''' y 0, 101, 202 and 303.
    ''' </summary>
    Private Sub Panel_Buttons_UpDown_Resize(sender As Object, e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim TotalBtnNumber As Integer = 4

            Dim PanelBottom As Integer = Panel_Buttons_UpDown.Height
            ' The / operator yields a Double, which is rounded to the nearest whole number (ties
            ' to even) when stored in the Integer. As a result, the four heights plus the gaps may
            ' not add up exactly to the panel height.
            Dim BtnHeight As Integer = ((PanelBottom) - ((TotalBtnNumber - 1) * var_RazmakIzmedjuBotuna)) / TotalBtnNumber

            UltraButton_page_up.Height = BtnHeight
            UltraButton_up.Height = BtnHeight
            UltraButton_down.Height = BtnHeight
            UltraButton_page_down.Height = BtnHeight

            UltraButton_page_up.Location = New Point(UltraButton_page_up.Location.X, 0)
            UltraButton_up.Location = New Point(UltraButton_up.Location.X, BtnHeight + var_RazmakIzmedjuBotuna)
            UltraButton_down.Location = New Point(UltraButton_down.Location.X, (2 * BtnHeight) + (2 * var_RazmakIzmedjuBotuna))
            UltraButton_page_down.Location = New Point(UltraButton_page_down.Location.X, (3 * BtnHeight) + (3 * var_RazmakIzmedjuBotuna))
            ' The last button is stretched to the panel bottom to absorb that rounding; in the
            ' example above it becomes 400 − 303 = 97 high.
            UltraButton_page_down.Height = PanelBottom - UltraButton_page_down.Location.Y

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235341" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same scheme horizontally for the ten bottom buttons. With a width of 1000 and a gap
    ''' of 5, (1000 − 45) / 10 = 95.5 rounds to 96 (tie to even), so the slots start at 0, 101, 202
    ''' and so on up to 909.
    ''' </summary>
    Private Sub Panel_Bottom_Buttons_Resize(sender As Object, e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            Dim TotalBtnNumber As Integer = 10
            Dim PanelBottomButtons As Integer = Panel_Bottom_Buttons.Width
            Dim BtnWidth As Integer = ((PanelBottomButtons) - ((TotalBtnNumber - 1) * var_RazmakIzmedjuBotuna)) / TotalBtnNumber

            UltraButton_Redoslijed.Width = BtnWidth
            UltraButton_DetNedetPrikaz.Width = BtnWidth
            UltraButton_Left.Width = BtnWidth
            UltraButton_Right.Width = BtnWidth
            UltraButton_Minus.Width = BtnWidth
            UltraButton_Plus.Width = BtnWidth
            UltraButton_DetaljiArtikla.Width = BtnWidth
            UltraButton_Normativ.Width = BtnWidth
            UltraButton_Tisak.Width = BtnWidth
            UltraButton_Cancel.Width = BtnWidth

            ' Screen order differs from the order of the width assignments above: order, detail
            ' toggle, article details, normative, left, right, minus, plus, print, then close.
            ' Slot n starts at n × (width + gap).
            UltraButton_Redoslijed.Location = New Point(0, UltraButton_Redoslijed.Location.Y)
            UltraButton_DetNedetPrikaz.Location = New Point(BtnWidth + var_RazmakIzmedjuBotuna, UltraButton_DetNedetPrikaz.Location.Y)

            UltraButton_DetaljiArtikla.Location = New Point((2 * BtnWidth) + (2 * var_RazmakIzmedjuBotuna), UltraButton_DetaljiArtikla.Location.Y)
            UltraButton_Normativ.Location = New Point((3 * BtnWidth) + (3 * var_RazmakIzmedjuBotuna), UltraButton_Normativ.Location.Y)

            UltraButton_Left.Location = New Point((4 * BtnWidth) + (4 * var_RazmakIzmedjuBotuna), UltraButton_Left.Location.Y)
            UltraButton_Right.Location = New Point((5 * BtnWidth) + (5 * var_RazmakIzmedjuBotuna), UltraButton_Right.Location.Y)
            UltraButton_Minus.Location = New Point((6 * BtnWidth) + (6 * var_RazmakIzmedjuBotuna), UltraButton_Minus.Location.Y)
            UltraButton_Plus.Location = New Point((7 * BtnWidth) + (7 * var_RazmakIzmedjuBotuna), UltraButton_Plus.Location.Y)

            UltraButton_Tisak.Location = New Point((8 * BtnWidth) + (8 * var_RazmakIzmedjuBotuna), UltraButton_Tisak.Location.Y)

            UltraButton_Cancel.Location = New Point((9 * BtnWidth) + (9 * var_RazmakIzmedjuBotuna), UltraButton_Cancel.Location.Y)
            ' Close fills whatever width is left so that the row ends flush with the panel edge.
            ' In the example it gets 1000 − 909 = 91, narrower than the others because the
            ' rounding went up.
            UltraButton_Cancel.Width = PanelBottomButtons - UltraButton_Cancel.Location.X

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235342" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the newly active row as selected, so the selected-row colours and bold font follow
    ''' keyboard and button navigation as well as clicks.
    ''' </summary>
    Private Sub UltraGrid_Main_AfterRowActivate(sender As Object, e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        Try
            UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235010" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Assumes at least two bands, with article rows in band 0 and raw-material rows in band 1, and
    ''' that every named column is present. A missing column name throws and is logged, and every
    ''' setting after that point is skipped.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try
            ' Hides the band caption strips, so the band captions set on the next lines are not
            ' displayed while this holds. Column headers are controlled separately through
            ' ColHeadersVisible.
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).HeaderVisible = False

            UltraGrid_Main.DisplayLayout.Bands(0).Header.Caption = mod_LANGUAGE.frmReport_KnjigaNormativa_GridCaption_ARTIKAL
            UltraGrid_Main.DisplayLayout.Bands(1).Header.Caption = mod_LANGUAGE.frmReport_KnjigaNormativa_GridCaption_SIROVINE_ZA_ARTIKAL


            UltraGrid_Main.DisplayLayout.Bands(0).Indentation = 20
            UltraGrid_Main.DisplayLayout.Bands(1).Indentation = 20

            UltraGrid_Main.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            ' Clicking any cell selects the whole row, which fits with the columns being made
            ' read-only below.
            UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            'SKIN COLORS
            UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor

            UltraGrid_Main.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_RowBorderColor

            UltraGrid_Main.DisplayLayout.Bands(1).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_RowBorderColor

            UltraGrid_Main.DisplayLayout.CaptionAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.CaptionAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor

            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor


            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_ForeColor


            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor

            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor

            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2

            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor2

            ' Selected rows are drawn in bold in both bands, on top of the skin colours set above.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]

            UltraGrid_Main.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor

            ' Every column in both bands is first made read-only and hidden, so only the columns
            ' unhidden by name below appear. Any column later added to the data stays hidden
            ' unless it is listed here.
            Dim I As Integer
            Dim Band_0_NumberOfColumns As Integer = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            Dim Band_1_NumberOfColumns As Integer = UltraGrid_Main.DisplayLayout.Bands(1).Columns.Count

            For I = 0 To Band_0_NumberOfColumns - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(I).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(I).Hidden = True
            Next
            For I = 0 To Band_1_NumberOfColumns - 1
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(I).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(I).Hidden = True
            Next

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("NormativItems").Hidden = False


            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_id_pk").Hidden = True
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_ime").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_jmj").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sysk_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("gs_name").Hidden = False


            'HEADERS
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Header.Caption = mod_LANGUAGE.str_GridHeader_SIFRA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Header.Caption = mod_LANGUAGE.str_GridHeader_NAZIV_ARTIKLA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Header.Caption = mod_LANGUAGE.str_GridHeader_JMJ
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Header.Caption = mod_LANGUAGE.str_GridHeader_CIJENA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Header.Caption = mod_LANGUAGE.str_GridHeader_KATEGORIJA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Header.Caption = mod_LANGUAGE.str_GridHeader_GRUPA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("NormativItems").Header.Caption = mod_LANGUAGE.str_GridHeader_BR_SIR

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_ime").Header.Caption = mod_LANGUAGE.str_GridHeader_NAZIV_SIROVINE
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_jmj").Header.Caption = mod_LANGUAGE.str_GridHeader_JMJ
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sysk_name").Header.Caption = mod_LANGUAGE.str_GridHeader_KATEGORIJA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").Header.Caption = mod_LANGUAGE.str_GridHeader_KOLICINA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("gs_name").Header.Caption = mod_LANGUAGE.str_GridHeader_GRUPA


            'WIDTH
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Width = 250
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("NormativItems").Width = 60

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_ime").Width = 260
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_jmj").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sysk_name").Width = 120
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").Width = 120
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("gs_name").Width = 150


            'FORMATIRANJE
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").Format = "N4"

            'ALIGNMENT BANDS
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("NormativItems").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_ime").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_jmj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sysk_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("gs_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            ' VisiblePosition fixes the article columns' order regardless of their order in the
            ' data source. Band 1 sets no positions, so its visible columns keep their source
            ' order.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Header.VisiblePosition = 0
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Header.VisiblePosition = 1
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Header.VisiblePosition = 2

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Header.VisiblePosition = 3
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Header.VisiblePosition = 4
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Header.VisiblePosition = 5

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("NormativItems").Header.VisiblePosition = 6

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_sifra").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_naziv").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_jmj").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ar_cijena").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("syak_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("NormativItems").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right


            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_ime").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("si_jmj").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("sysk_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("no_kolicina").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("gs_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right


        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235011" + vbNewLine + ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Typing a character jumps to the next article whose name starts with that character.
    ''' </summary>
    Private Sub UltraGrid_Main_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles UltraGrid_Main.KeyPress
        Try
            mod_ultra_grid_SelectRow_ByFirstLetter_2(UltraGrid_Main, "ar_naziv", e.KeyChar)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("6223334" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Searches rows without a parent by the first character of v_ColumnName, ignoring case. The
    ''' search starts just after the active row and wraps around to the top. With articles Apple,
    ''' Beer, Avocado and Apple active, pressing a selects Avocado. Pressing a again finds nothing
    ''' below, wraps and selects Apple.
    ''' </summary>
    Sub mod_ultra_grid_SelectRow_ByFirstLetter_2(ByRef inGrid As Infragistics.Win.UltraWinGrid.UltraGrid, ByVal v_ColumnName As String, ByVal SearchLetter As String)
        Try
            Dim efx As Integer
            Dim str1 As String
            Dim str2 As String
            Dim RowsList_Number = inGrid.Rows.Count
            Dim ActiveIndex As Integer
            ' Without an active row there is no starting point, so the search is skipped entirely.
            If inGrid.ActiveRow Is Nothing Then Exit Sub
            ActiveIndex = inGrid.ActiveRow.Index


            For efx = ActiveIndex + 1 To RowsList_Number - 1

                ' A cell that is empty or not text makes the conversion or Substring throw. The
                ' search then ends and is logged, so such a row also stops matches that lie beyond
                ' it.
                str1 = CType(inGrid.Rows(efx).Cells(v_ColumnName).Value, String)
                str2 = str1.Substring(0, 1)

                If inGrid.Rows(efx).HasParent = False Then
                    If str2.ToLower = SearchLetter.ToLower Then
                        inGrid.Rows(efx).Selected = True
                        inGrid.Rows(efx).Activate()
                        Exit Sub
                    End If
                End If
            Next


            ' The wrap-around pass runs up to and including the active row, so if the active row
            ' is the only match it stays selected.
            For efx = 0 To ActiveIndex
                str1 = CType(inGrid.Rows(efx).Cells(v_ColumnName).Value, String)
                str2 = str1.Substring(0, 1)

                If inGrid.Rows(efx).HasParent = False Then
                    If str2.ToLower = SearchLetter.ToLower Then
                        inGrid.Rows(efx).Selected = True
                        inGrid.Rows(efx).Activate()
                        Exit Sub
                    End If
                End If
            Next

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("3006003561" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Shared handler for the four scroll buttons. It passes only the grid and the clicked button's
    ''' Name, so the designer names of these buttons are all the helper receives to tell them apart.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As System.EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_page_down.Click, UltraButton_down.Click
        Try
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, CType(sender, Infragistics.Win.Misc.UltraButton).Name)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235025" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches by control Name, so a button renamed in the designer matches no case and does
    ''' nothing. The left and right buttons hand an arrow key name to Keyboard_SimulateClick instead
    ''' of acting on the grid, and close sets Cancel as the dialog result.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(sender As Object, e As System.EventArgs) Handles UltraButton_Redoslijed.Click, _
                                                                                        UltraButton_DetNedetPrikaz.Click, _
                                                                                        UltraButton_Left.Click, UltraButton_Right.Click, _
                                                                                        UltraButton_Minus.Click, UltraButton_Plus.Click, _
                                                                                        UltraButton_DetaljiArtikla.Click, _
                                                                                        UltraButton_Normativ.Click, _
                                                                                        UltraButton_Tisak.Click, UltraButton_Cancel.Click
        Try
            Dim BtnX2 As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)
            Select Case BtnX2.Name
                Case "UltraButton_Redoslijed"
                    StartOption_REDOSLIJED()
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
                Case "UltraButton_DetaljiArtikla"
                    StartOption_DETALJI_ARTIKLA()
                Case "UltraButton_Normativ"
                    StartOption_NORMATIV()
                Case "UltraButton_Tisak"
                    StartOption_TISAK()
                Case "UltraButton_Cancel"
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("59015" + vbNewLine + ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the sort dialog on the GetOrderDatatable list. Only an OK result reads the chosen
    ''' row's SortIndex and rebinds the grid, so cancelling keeps the current order.
    ''' </summary>
    Public Sub StartOption_REDOSLIJED()
        Try

            Dim frmSort As New frm_Pub_LIST_SELECT_SORTBY
            frmSort.SetData(GetOrderDatatable)

            frmSort.ShowDialog()

            If frmSort.DialogResult = Windows.Forms.DialogResult.OK Then
                Var_CurrentSortIndex = CInt(frmSort.sel_SortByRow.Cells("SortIndex").Value)
                RedisplayAndSort_DataSource_OnGrid()
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235012" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Switches between detailed and compact view. Band 1 always copies band 0's new state, so both
    ''' bands show or hide their headers together.
    ''' </summary>
    Public Sub StartOption_DETALJNI_NEDETALJNI_PRIKAZ()
        Try
            If UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible Then
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
            Else
                UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = True
                UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = True
            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235013" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Works from either level: a raw-material row is resolved to its parent article, so Enter on a
    ''' child row opens that article. The row's cells are copied into a temporary article object and
    ''' shown in the article form in VIEW_READONLY mode. Most of the cells read here are hidden in
    ''' the grid, but they must exist in band 0's data, or the copy throws and the form is not
    ''' opened. With no active row nothing happens.
    ''' </summary>
    Public Sub StartOption_DETALJI_ARTIKLA()
        Try
            If Not UltraGrid_Main.ActiveRow Is Nothing Then

                Dim CurrRow As Infragistics.Win.UltraWinGrid.UltraGridRow
                If UltraGrid_Main.ActiveRow.HasParent Then
                    CurrRow = UltraGrid_Main.ActiveRow.ParentRow
                Else
                    CurrRow = UltraGrid_Main.ActiveRow
                End If

                Dim tmpArtObj As New cls_osn_ARTIKAL_Item
                tmpArtObj.ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_id_pk").Value)
                tmpArtObj.SIFRA1 = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_sifra").Value)
                tmpArtObj.sifra_KPD = mod_convert_data_DB_To_APP_Get_TEXT(CurrRow.Cells("ar_kpd_sifra").Value)
                tmpArtObj.JMJ = mod_convert_data_DB_To_APP_Get_TEXT(CurrRow.Cells("ar_jmj").Value)
                tmpArtObj.Naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrRow.Cells("ar_naziv").Value)
                tmpArtObj.Tip_Index = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_type").Value)
                tmpArtObj.Tip_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrRow.Cells("ar_type_string").Value)
                tmpArtObj.Cijena = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_cijena").Value)
                tmpArtObj.Cijena_Popust = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_cijena_popust").Value)
                tmpArtObj.Kategorija_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_kategorija_fk").Value)
                tmpArtObj.Kategorija_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrRow.Cells("syak_name").Value)
                tmpArtObj.GrupaPica_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_grupa_pica_fk").Value)
                tmpArtObj.GrupaPica_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrRow.Cells("sypk_name").Value)
                tmpArtObj.GrupaArtikala_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_grupa_fk").Value)
                tmpArtObj.GrupaArtikala_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrRow.Cells("ga_name").Value)
                tmpArtObj.PNP_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_pnp_fk").Value)
                tmpArtObj.PNP_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrRow.Cells("gpnp_name").Value)
                tmpArtObj.PDV_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_pdv_fk").Value)
                tmpArtObj.PDV_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrRow.Cells("gpdv_name").Value)
                tmpArtObj.MjestoIzdavanja_ID = mod_convert_data_DB_To_APP_Get_INTEGER(CurrRow.Cells("ar_mjesto_izdavanja_fk").Value)
                tmpArtObj.MjestoIzdavanja_Naziv = mod_convert_data_DB_To_APP_Get_TEXT(CurrRow.Cells("mi_oznaka").Value)
                tmpArtObj.ArtikalAktivan = mod_convert_data_DB_To_APP_Get_BOOLEAN(CurrRow.Cells("ar_is_active").Value)

                Dim ArtikalFormObj As New frm_Osnovno_ARTIKLI_Item
                ArtikalFormObj.DisplayCurrentData(tmpArtObj, Enum_DialogMode.VIEW_READONLY)
                ArtikalFormObj.ShowDialog()

            End If

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235015" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Called at load, after a normative reload, and from the plus key and button.
    ''' </summary>
    Public Sub StartOption_EXPAND_ALL()
        Try
            mod_ultra_grid_ExpandAll(UltraGrid_Main)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235016" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Reached from the minus key and the minus button.
    ''' </summary>
    Public Sub StartOption_COLLAPSE_ALL()
        Try
            mod_ultra_grid_CollapseAll(UltraGrid_Main)
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235017" + vbNewLine + ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Resolves the active row to its article, loads that article's normative list from the
    ''' database by ar_id_pk, and opens the normative editor with it. The whole report is reloaded
    ''' with the same filter index and name only when the editor returns OK and reports
    ''' var_GridDirty.
    ''' </summary>
    Public Sub StartOption_NORMATIV()
        Try
            Dim ActiveParentRow As Infragistics.Win.UltraWinGrid.UltraGridRow
            Dim ArtikalNormativFormObj As New frm_Osnovno_ARTIKLI_NORMATIV_Item
            If Not UltraGrid_Main.ActiveRow Is Nothing Then
                If UltraGrid_Main.ActiveRow.HasParent Then
                    ActiveParentRow = UltraGrid_Main.ActiveRow.ParentRow
                Else
                    ActiveParentRow = UltraGrid_Main.ActiveRow
                End If

                Dim CurrentArticleID As Integer = mod_convert_data_DB_To_APP_Get_INTEGER(ActiveParentRow.Cells("ar_id_pk").Value)
                Dim CurrentArticleName As String = mod_convert_data_DB_To_APP_Get_TEXT(ActiveParentRow.Cells("ar_naziv").Value)
                Dim NormativDt As DataTable = var_DatabaseObject.DBase_Get_NORMATIVI_LISTA(CurrentArticleID)

                Dim frmNormativArtikla As New frm_Osnovno_ARTIKLI_NORMATIV_Item
                Dim FormArtikalItem As New cls_osn_ARTIKAL_Normativ
                FormArtikalItem.Article_ID = CurrentArticleID
                FormArtikalItem.Article_Name = CurrentArticleName
                FormArtikalItem.Article_Normativ_DTable = NormativDt
                frmNormativArtikla.DisplayData(FormArtikalItem)
                frmNormativArtikla.ShowDialog()
                ' Repaints this form and processes pending messages, so the area left by the
                ' closed editor is redrawn before a possibly slow reload runs.
                Me.Refresh()
                Application.DoEvents()

                If frmNormativArtikla.DialogResult = Windows.Forms.DialogResult.OK Then
                    If frmNormativArtikla.var_GridDirty Then
                        CurrObj = var_DatabaseObject.DBase_Izvjesca_Get_KNJIGA_NORMATIVA(CurrObj.FilterIndex, CurrObj.FilterName)
                        ' SetData resets the order to article code and rebinding recreates the
                        ' layout. The headers are therefore hidden again and the rows expanded
                        ' again to match the initial view, and the edited article is then selected
                        ' by its ID.
                        SetData(CurrObj)
                        UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
                        UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
                        StartOption_EXPAND_ALL()

                        'ADDITIONAL CODES TO THIS METHODS SELECTS ROW WITH SELECTED CELLS ID
                        mod_ultra_grid_SelectRow(UltraGrid_Main, "ar_id_pk", CurrentArticleID)
                    End If
                End If
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("235015" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the output menu with the POS print button disabled. Choices 2 to 5 map to A4 print,
    ''' PDF, Excel and email; any other index, such as closing the menu, does nothing.
    ''' </summary>
    Public Sub StartOption_TISAK()
        Try
            Dim f_PrintSelect As New frm_Pub_PRINT_SELECT
            f_PrintSelect.btn_print_pos.Enabled = False

            f_PrintSelect.ShowDialog()

            ' Repaints before the chosen output starts, so the closed menu does not linger on
            ' screen while it runs.
            Me.Refresh()
            Application.DoEvents()

            Select Case f_PrintSelect.v_Selected_Index
                Case 2 'PRINT A4
                    StartOption_PRINT_A4()

                Case 3 'SAVE AS PDF
                    StartOption_CREATE_PDF()

                Case 4 'SAVE EXCEL
                    StartOption_CREATE_EXCEL()

                Case 5 'EMAIL
                    StartOption_EMAIL_SEND()

            End Select
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2356400" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Passes the whole report object and this report's print index to the A4 print form, which is
    ''' then shown modally.
    ''' </summary>
    Public Sub StartOption_PRINT_A4()
        Try
            Dim f_PrintA4 As New frm_Pub_PRINT_A4
            f_PrintA4.StartPrint_A4_SetData(CurrObj, Enum_PrintIndex.PRINT_IZVJ_KNJIGA_NORMATIVA)
            f_PrintA4.ShowDialog()

        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2356401" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' The file prefix joins the two trimmed config values with an underscore, then adds a space
    ''' and the report title. For example, values "A " and " 2" with title T give "A_2 T". Unlike
    ''' most methods here, a failure is also shown to the user in an error message box before being
    ''' logged.
    ''' </summary>
    Public Sub StartOption_CREATE_PDF()
        Try
            Dim str_ReportPrefix As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_KNJIGA_NORMATIVA
            mod_print_pdf_CREATE_PDF(Enum_PrintIndex.PRINT_IZVJ_KNJIGA_NORMATIVA, str_ReportPrefix, CurrObj)
        Catch ex As Exception
            Dim f_MesageBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            f_MesageBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2356402" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same prefix as the PDF export and passes the grid as well as the report object to
    ''' the Excel helper.
    ''' </summary>
    Public Sub StartOption_CREATE_EXCEL()
        Try
            Dim str_ReportPrefix As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_KNJIGA_NORMATIVA
            mod_print_excel_CREATE_EXCEL(Enum_PrintIndex.PRINT_IZVJ_KNJIGA_NORMATIVA, str_ReportPrefix, CurrObj, UltraGrid_Main)
        Catch ex As Exception
            Dim f_MesageBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            f_MesageBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2356403" + vbNewLine + ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same prefix and error handling as the exports above, passed to the email helper
    ''' with the report object.
    ''' </summary>
    Public Sub StartOption_EMAIL_SEND()
        Try
            Dim str_ReportPrefix As String = varConfig_FISKALIZACIJA.v_PoslProstor.Trim & "_" & varConfig_FISKALIZACIJA.v_NapUredaj.Trim & " " & mod_LANGUAGE.str_Report_Title_KNJIGA_NORMATIVA
            mod_print_email_EMAIL_SEND(Enum_PrintIndex.PRINT_IZVJ_KNJIGA_NORMATIVA, str_ReportPrefix, CurrObj)
        Catch ex As Exception
            Dim f_MesageBox As New frm_Pub_MESSAGEBOX(ex.Message, Enum_MessageBox.MSG_ERROR)
            f_MesageBox.ShowDialog()
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("2356404" + vbNewLine + ex.ToString)
        End Try
    End Sub

End Class
