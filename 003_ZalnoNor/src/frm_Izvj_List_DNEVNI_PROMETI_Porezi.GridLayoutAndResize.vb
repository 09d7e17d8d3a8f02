' Sets up a two-level Infragistics grid and the buttons around it. The parent band holds rows with
' a date column, amount columns, a count and two receipt-reference columns, and each parent row
' has child rows with a tax name and matching amounts. When the grid builds its layout, colours
' are applied from the skin object, cells are made read-only, and captions, widths, formats,
' alignment and column order are fixed for both bands. The four navigation buttons pass their
' names to a shared grid helper, and two panel Resize handlers spread their buttons evenly using
' the shared spacing value var_RazmakIzmedjuBotuna. Every handler catches its own exceptions and
' logs them with a distinct numeric code, so a failure is recorded and the form keeps running.
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frm_Izvj_List_DNEVNI_PROMETI_Porezi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the grid builds its layout for the bound data, so the data source must already
    ''' give two bands. If it gives only one, Bands(1) throws, the Catch logs code 320910710, and
    ''' every setting after the failing line is skipped. The same happens when a column looked up by
    ''' name is absent. Expanding all rows first means child rows are shown open without the user
    ''' clicking.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try

            '--------------------------------------------------------------------------------------------------------------------
            mod_ultra_grid_ExpandAll(UltraGrid_Main)
            '--------------------------------------------------------------------------------------------------------------------
            '--------------------------------------------------------------------------------------------------------------------
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            ' Band captions are hidden in both bands, so the grid shows plain rows with no band
            ' title above the parent or child rows.
            UltraGrid_Main.DisplayLayout.Bands(1).HeaderVisible = False

            ' Column headers are also hidden in both bands. The captions and header alignments set
            ' further down stay on the columns but are not drawn while these flags are False.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False

            ' The child band is indented 150 pixels against 20 for the parent, which visually
            ' nests each tax row under its parent row.
            UltraGrid_Main.DisplayLayout.Bands(0).Indentation = 20
            UltraGrid_Main.DisplayLayout.Bands(1).Indentation = 150

            '--------------------------------------------------------------------------------------------------------------------
            UltraGrid_Main.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
            ' With RowSelect, a click on any cell selects the whole row. Together with the NoEdit
            ' loops below, the grid behaves as a read-only list.
            UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor
            ' Cell borders in band 0 take the row back colour, and cell border style is None. Cell
            ' edges therefore blend into the row, and only the row border colour separates rows.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_RowBorderColor

            ' Band 1 uses its own skin colours, so child rows can be told apart from parent rows.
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

            'ROW
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor

            'SELECTED ROW
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor2
            ' Selected rows in both bands are drawn bold on top of the selected colours, which
            ' makes the row kept selected by AfterRowActivate easy to see.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            '--------------------------------------------------------------------------------------------------------------------
            UltraGrid_Main.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            '--------------------------------------------------------------------------------------------------------------------
            '--------------------------------------------------------------------------------------------------------------------
            Dim cBand0_ColumnsCount As Int32 = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            Dim cBand1_ColumnsCount As Int32 = UltraGrid_Main.DisplayLayout.Bands(1).Columns.Count

            Dim iCell As Integer = 0

            ' NoEdit lets cells be clicked and selected but never edited.
            For iCell = 0 To cBand0_ColumnsCount - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(iCell).CellActivation = Activation.NoEdit
            Next

            For iCell = 0 To cBand1_ColumnsCount - 1
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(iCell).CellActivation = Activation.NoEdit
            Next

            'SAKRIJ
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("KeyIndex").Hidden = True
            '-------------------------------------------------------------------------------------------

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Hidden = False
            ' Each listed column is set visible explicitly. A column not named here keeps whatever
            ' visibility the grid gives it by default.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("KeyIndex").Hidden = True
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_NAME").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_OSNOVICA").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PNP").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PDV").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_TOTAL").Hidden = False
            '----------
            '---------------------------------------------------------------------------------------------------------------------
            'ZOVE HEDERE NA SVOJSKOM JEZIKU
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Header.Caption = str_GridHeader_NADNEVAK
            ' Captions come from string fields on the form. The same field serves the base, PNP,
            ' PDV and total columns in both bands, so changing one of those strings changes both
            ' bands.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Header.Caption = str_GridHeader_OSNOVICA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Header.Caption = str_GridHeader_PNP
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Header.Caption = str_GridHeader_PDV
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Header.Caption = str_GridHeader_UKUPNO
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Header.Caption = str_GridHeader_BR_RACUNA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Header.Caption = str_GridHeader_POCETNI_RACUN
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Header.Caption = str_GridHeader_ZAVRSNI_RACUN

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_NAME").Header.Caption = str_GridHeader_POREZ
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_OSNOVICA").Header.Caption = str_GridHeader_OSNOVICA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PNP").Header.Caption = str_GridHeader_PNP
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PDV").Header.Caption = str_GridHeader_PDV
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_TOTAL").Header.Caption = str_GridHeader_UKUPNO
            '---------------------------------------------------------------------------------------------------------------------
            'WIDTH
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Width = 110
            ' The visible band 0 columns add up to 930 pixels (110+110+100+100+120+110+140+140).
            ' Band 1 adds up to 700 pixels, plus its 150-pixel indent, giving 850.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Width = 120
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Width = 140
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Width = 140

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_NAME").Width = 180
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_OSNOVICA").Width = 130
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PNP").Width = 120
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PDV").Width = 130
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_TOTAL").Width = 140
            '---------------------------------------------------------------------------------------------------------------------
            'FORMATS
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Format = "dd.MM.yyyy"
            ' The date column is shown as zero-padded day, month and four-digit year separated by
            ' dots. N2 shows two decimals with the current culture's group separator, so 1234.5
            ' becomes 1,234.50 under en-US. N0 shows the count with no decimals. The two receipt
            ' columns get no format and appear as their raw values.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Format = "N0"

            ' Child amounts use the same N2 format as the parent amounts, so a parent total and
            ' its tax breakdown line up in precision.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_OSNOVICA").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PNP").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PDV").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_TOTAL").Format = "N2"
            '---------------------------------------------------------------------------------------------------------------------
            'TEXT ALIGNMENT


            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            ' Amounts, the count and the receipt columns are right-aligned so digits and decimal
            ' places line up down the column. Only the date and the tax name are left-aligned.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_NAME").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_OSNOVICA").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PNP").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PDV").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_TOTAL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            '--------------------------------------------------------------------------------------------------------------------
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            ' Header alignment repeats the cell alignment column for column, so if headers are
            ' switched on, each caption sits over its values.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_NAME").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_OSNOVICA").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PNP").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PDV").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_TOTAL").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            '--------------------------------------------------------------------------------------------------------------------
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Header.VisiblePosition = 0
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Header.VisiblePosition = 1
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Header.VisiblePosition = 2
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Header.VisiblePosition = 3
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Header.VisiblePosition = 4
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Header.VisiblePosition = 5
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Header.VisiblePosition = 6
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Header.VisiblePosition = 7

            ' Band 1 follows the same amount order as band 0 (base, PDV, PNP, total) after the tax
            ' name, so child amounts fall under the matching kind of parent amount.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_NAME").Header.VisiblePosition = 0
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_OSNOVICA").Header.VisiblePosition = 1
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PDV").Header.VisiblePosition = 2
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_PNP").Header.VisiblePosition = 3
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("POREZ_TOTAL").Header.VisiblePosition = 4

        Catch ex As Exception
            ' Each handler in this form logs under its own numeric code, so a log entry shows
            ' which handler failed. The exception text follows on a new line.
            mod_log_ErrorFileWrite("320910710" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four navigation buttons. The helper receives the button's Name, so
    ''' renaming one of these buttons in the designer changes the text the helper gets.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(sender As Object, e As EventArgs) Handles UltraButton_page_up.Click, UltraButton_up.Click, UltraButton_down.Click, UltraButton_page_down.Click
        Try
            ' DirectCast throws InvalidCastException if sender is not an UltraButton. The Handles
            ' clause wires only the four UltraButtons, so sender is always one of them.
            Dim btn_Clicked As Infragistics.Win.Misc.UltraButton = DirectCast(sender, Infragistics.Win.Misc.UltraButton)

            ' Row movement is left to the shared helper, which acts on UltraGrid_Main.
            ' AfterRowActivate below then selects whichever row becomes active.
            mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, btn_Clicked.Name)
        Catch ex As Exception
            mod_log_ErrorFileWrite("320910711" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '#################################################################################################################################
    'POWER POINT SCALING - BUTTONS TO PANEL WIDTH
    '#################################################################################################################################
    Private Sub Panel_Buttons_UpDown_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Buttons_UpDown.Resize
        Try
            Dim num_of_ROWS As Integer = 4
            ' The panel height, minus three gaps, is split over four buttons. "/" gives a Double,
            ' and assigning it to an Integer rounds it half to even. With height 230 and spacing
            ' 10, (230-30)/4 = 50. With 231 it gives 50.25, which rounds to 50, and with 232 it
            ' gives 50.5, which also rounds to 50. The one or two spare pixels stay below the last
            ' button.
            Dim visina_BUTTONA As Integer = (Me.Panel_Buttons_UpDown.Height - (num_of_ROWS - 1) * var_RazmakIzmedjuBotuna) / num_of_ROWS

            ' All four buttons get the same height, so the stacking below depends only on that
            ' height and the spacing.
            Me.UltraButton_page_up.Height = visina_BUTTONA
            Me.UltraButton_up.Height = visina_BUTTONA
            Me.UltraButton_down.Height = visina_BUTTONA
            Me.UltraButton_page_down.Height = visina_BUTTONA

            ' Each button's X is kept and only its top changes: 0, h+s, 2(h+s), 3(h+s). With h=50
            ' and s=10 the tops are 0, 60, 120 and 180, and the last button ends at 230.
            Me.UltraButton_page_up.Location = New Point(Me.UltraButton_page_up.Location.X, 0)
            Me.UltraButton_up.Location = New Point(Me.UltraButton_up.Location.X, visina_BUTTONA + var_RazmakIzmedjuBotuna)
            Me.UltraButton_down.Location = New Point(Me.UltraButton_down.Location.X, 2 * visina_BUTTONA + 2 * var_RazmakIzmedjuBotuna)
            Me.UltraButton_page_down.Location = New Point(Me.UltraButton_page_down.Location.X, 3 * visina_BUTTONA + 3 * var_RazmakIzmedjuBotuna)
        Catch ex As Exception
            mod_log_ErrorFileWrite("320910790" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub Panel_Bottom_Buttons_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Panel_Bottom_Buttons.Resize
        Try
            'GRAFS - 9 buttona u prvom redu
            Dim sirina_PANELA As Integer = Me.Panel_Bottom_Buttons.Width
            ' The array order decides left-to-right placement of the nine chart buttons.
            ' Reordering it moves the buttons on screen.
            Dim btn_GRAF() As Infragistics.Win.Misc.UltraButton = {Me.UltraButton_Graf, Me.UltraButton_Graf_Text, Me.UltraButton_Graf_All, Me.UltraButton_Graf_Plus, Me.UltraButton_Graf_Minus, Me.UltraButton_Graf_LeftAll, Me.UltraButton_Graf_Left, Me.UltraButton_Graf_Right, Me.UltraButton_Graf_RightAll}
            ' The width is computed the same way as the height above. With a 900-pixel panel and
            ' spacing 10, (900-80)/9 = 91.1, which rounds to 91.
            Dim sirina_BUTTONA_GRAF As Integer = (sirina_PANELA - (btn_GRAF.Length - 1) * var_RazmakIzmedjuBotuna) / btn_GRAF.Length
            For i As Integer = 0 To btn_GRAF.Length - 1
                btn_GRAF(i).Width = sirina_BUTTONA_GRAF
                ' Button i starts at i*(width+spacing), and Y is kept so the row set in the
                ' designer stays. With width 91 the last button starts at 808 and ends at 899.
                btn_GRAF(i).Location = New Point(i * (sirina_BUTTONA_GRAF + var_RazmakIzmedjuBotuna), btn_GRAF(i).Location.Y)
            Next
            ' The last chart button is pushed so its right edge meets the panel edge, taking up
            ' any rounding remainder. In the 900-pixel case it moves to 809, and the gap before it
            ' becomes 11 pixels.
            Me.UltraButton_Graf_RightAll.Location = New Point(sirina_PANELA - sirina_BUTTONA_GRAF, Me.UltraButton_Graf_RightAll.Location.Y)

            'LIST buttons - 6 buttona u drugom redu
            Dim btn_LIST() As Infragistics.Win.Misc.UltraButton = {Me.UltraButton_PrikazZaglavlja, Me.UltraButton_CurItem, Me.UltraButton_Minus, Me.UltraButton_Plus, Me.UltraButton_Tisak, Me.UltraButton_Cancel}
            ' The six list buttons are spread the same way. With 900 and spacing 10, (900-50)/6 =
            ' 141.67, which rounds up to 142, so the computed row would be 2 pixels too wide.
            Dim sirina_BUTTONA_LIST As Integer = (sirina_PANELA - (btn_LIST.Length - 1) * var_RazmakIzmedjuBotuna) / btn_LIST.Length
            For i As Integer = 0 To btn_LIST.Length - 1
                btn_LIST(i).Width = sirina_BUTTONA_LIST
                ' Positions are i*(142+10), so the Cancel button starts at 760. At width 142 it
                ' would end at 902, past the panel edge.
                btn_LIST(i).Location = New Point(i * (sirina_BUTTONA_LIST + var_RazmakIzmedjuBotuna), btn_LIST(i).Location.Y)
            Next
            ' Cancel's width is trimmed or stretched to end exactly at the panel edge. In the 900
            ' case it becomes 900-760 = 140, which corrects rounding in either direction.
            Me.UltraButton_Cancel.Width = sirina_PANELA - Me.UltraButton_Cancel.Location.X
        Catch ex As Exception
            mod_log_ErrorFileWrite("320910791" & vbNewLine & ex.ToString)
        End Try
    End Sub

    '#################################################################################################################################
    ' POWER POINT LIST SCROLLER ON SAME PAGE
    '#################################################################################################################################
    Private Sub UltraGrid_Main_AfterRowActivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraGrid_Main.AfterRowActivate
        ' Fires after any row becomes active, whether by click, keyboard or the navigation helper.
        ' Marking the active row as selected makes the selected-row colours and bold font follow
        ' it.
        Try
            'SELEKTIRA ROW U LISTI - mora pamtiti zadnje mjesto
            Me.UltraGrid_Main.ActiveRow.Selected = True
        Catch ex As Exception
            mod_log_ErrorFileWrite("320910792" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
