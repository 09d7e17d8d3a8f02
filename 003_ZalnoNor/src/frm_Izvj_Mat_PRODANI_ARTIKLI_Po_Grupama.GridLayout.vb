Partial Public Class frm_Izvj_Mat_PRODANI_ARTIKLI_Po_Grupama
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs when the grid lays out its bound data. It expects two bands: band 0 holds one row per
    ''' article group and band 1 holds that group's articles. Every band index and column key below
    ''' must exist in the bound data, because the grid throws on an unknown one. One failure ends
    ''' the setup at that step: earlier settings stay and later ones are skipped.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e_init As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        ' Settings run in a fixed order: colours, header visibility, indentation, read-only
        ' activation, hidden columns, captions, formats, alignment, widths and finally column
        ' order. Each value is assigned outright every time this handler runs. Any of these
        ' properties changed elsewhere before the layout event fires are therefore replaced by the
        ' values below.
        Try
            ' All colours come from ObjSkin_FORMS, so a skin change recolours the grid without
            ' edits here. In both bands the cell border takes the row back colour, so borders
            ' between cells blend in and only row borders stand out.
            Me.UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor
            '-----------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            ' The row border uses its own skin entry rather than the row back colour. This keeps
            ' the outline of each group row visible even though the cell borders inside it blend
            ' into the background.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_RowBorderColor
            ' Band 1 uses its own set of skin colours, so article rows can differ from group rows.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            ' Band 1 repeats the band 0 pairing with its Band1 skin entries. Cell borders match
            ' the band 1 row back colour set further down, and row borders take the band 1 border
            ' colour.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_RowBorderColor
            '----------------------------------
            Me.UltraGrid_Main.DisplayLayout.CaptionAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            ' The caption strip of the whole layout reads the same two skin entries as the column
            ' headers. In any skin, caption and header colours therefore match.
            Me.UltraGrid_Main.DisplayLayout.CaptionAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            ' Header colours are set even though column headers are hidden further down, so they
            ' only show if headers are turned back on.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            ' BackColor2 is the second colour an appearance can use for a gradient. With no
            ' gradient style in effect, only BackColor is drawn.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            '----------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor
            ' These are the same three header settings as band 0, read from the Band1 skin entries
            ' so nested headers can be coloured apart from group headers.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor2
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_ForeColor
            '----------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
            ' These back colours are the same skin entries that the cell borders use above. If a
            ' row back colour is changed here but the matching cell border colour is not, lines
            ' appear between cells.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_ForeColor
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            '--------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
            ' Selected rows get their own fore colour and two back colours per band. A selected
            ' article row can look different from a selected group row, and either one differs
            ' from its unselected neighbours.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_ForeColor
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor2
            '--------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ' Bold is set only on the selected row appearance, so unselected rows keep the normal
            ' weight. DefaultableBoolean is used because its Default value means "inherit"; True
            ' sets bold explicitly instead of inheriting it.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            '----------------------------------

            Me.UltraGrid_Main.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor

            '------------HEADER 
            Me.UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            ' Hiding the band headers and the column headers leaves plain rows in both levels with
            ' no header strip above them.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).HeaderVisible = False
            ' With column headers hidden in both bands, the captions and header alignment set
            ' further down are stored on the columns but not drawn. They appear only if
            ' ColHeadersVisible is set to True.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
            Me.UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
            '-------------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Indentation = 20
            ' Article rows are indented 180 against 20 for group rows, so each article list sits
            ' visibly inside its group.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Indentation = 180

            '--------------------------------------------
            Dim intColCount As Integer = Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            ' The counts are read after binding and include hidden columns. Every column in each
            ' band, whether shown or hidden, therefore gets NoEdit in the loops below.
            Dim intColCount_Group As Integer = Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns.Count

            ' The loop runs from 0 to the column count minus 1. If band 0 held just the nine keys
            ' named further down, iGrid would run from 0 to 8. With a count of 0 the body never
            ' runs.
            For iGrid As Integer = 0 To intColCount - 1
                ' NoEdit lets a cell be activated and selected but not changed, which keeps the
                ' report read-only while row selection still works.
                Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns(iGrid).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Next

            ' The columns are addressed by position, not by key, so these two loops need no column
            ' names. Any column later added to the bound data is also made NoEdit without further
            ' edits here.
            For iGrid As Integer = 0 To intColCount_Group - 1
                Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns(iGrid).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Next

            '---------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_id_pk").Hidden = True
            ' Setting Hidden = False explicitly shows each of these columns even if an earlier
            ' layout pass had hidden it. Band 0 then shows the group name and six total columns.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_OSNOVICA").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PDV").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PNP").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_UKUPNO").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT_KOLICINA").Hidden = False
            ' ga_syak_id_fk is hidden like ga_id_pk, so group rows show no identifier columns,
            ' only the name and the totals.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_syak_id_fk").Hidden = True

            ' The visible band 1 set is code, name, price, tax group name, quantity, total, PDV
            ' and PNP. Every later caption, format, width and position setting for band 1 is
            ' written for these columns plus OSNOVICA.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("Kolicina").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOTAL").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PDV").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PNP").Hidden = False
            ' ar_grupa_fk is hidden. Each article row already sits under its own group row, so the
            ' group key would add nothing visible.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_grupa_fk").Hidden = True
            ' Band 1 also carries the group name and the group totals. They are hidden so article
            ' rows show only their own values and do not repeat the figures on the parent row.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ga_name").Hidden = True
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_kategorija_fk").Hidden = True
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").Hidden = False
            ' syak_name and gpdv_postotak are hidden while gpdv_name stays shown, so article rows
            ' present their tax group by name only.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("syak_name").Hidden = True
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("gpdv_name").Hidden = False
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("gpdv_postotak").Hidden = True

            ' No caption, format, alignment, width or position is set later for these hidden band
            ' 1 columns. If one of them is shown again, it appears with the grid's defaults.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOT_OSNOVICA").Hidden = True
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOT_PDV").Hidden = True
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOT_PNP").Hidden = True
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOT_UKUPNO").Hidden = True
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOT_COUNT").Hidden = True
            ' OSNOVICA is hidden here, so its caption, format, alignment, width and position set
            ' later only apply if it is shown again.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("OSNOVICA").Hidden = True
            ''---------------------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Header.Caption = str_GridHeader_GRUPA_ARTIKALA
            ' Captions come from the str_GridHeader_ fields rather than literals. One field feeds
            ' a caption in each band: str_GridHeader_KOLICINA is used by TOT_COUNT_KOLICINA and
            ' Kolicina, and str_GridHeader_UKUPNO by TOT_UKUPNO and TOTAL.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_OSNOVICA").Header.Caption = str_GridHeader_OSNOVICA
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PDV").Header.Caption = str_GridHeader_PDV
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PNP").Header.Caption = str_GridHeader_PNP
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_UKUPNO").Header.Caption = str_GridHeader_UKUPNO
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT").Header.Caption = str_GridHeader_BROJ_ARTIKALA
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT_KOLICINA").Header.Caption = str_GridHeader_KOLICINA

            ' Band 1 captions follow the same scheme. OSNOVICA, PDV and PNP reuse the field of
            ' their band 0 total, so the two levels label matching figures alike.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").Header.Caption = str_GridHeader_SIFRA
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Header.Caption = str_GridHeader_NAZIV_ARTIKLA
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").Header.Caption = str_GridHeader_CIJENA
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("gpdv_name").Header.Caption = str_GridHeader_PDV_GRUPA
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("Kolicina").Header.Caption = str_GridHeader_KOLICINA
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOTAL").Header.Caption = str_GridHeader_UKUPNO
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PDV").Header.Caption = str_GridHeader_PDV
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PNP").Header.Caption = str_GridHeader_PNP
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("OSNOVICA").Header.Caption = str_GridHeader_OSNOVICA

            ''-------------------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_OSNOVICA").Format = "N2"
            ' N2 is the standard .NET numeric format with group separators and two decimals. Under
            ' an English culture, 1234.5 shows as 1,234.50. The separator characters follow the
            ' current culture.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PDV").Format = "N2"
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PNP").Format = "N2"
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_UKUPNO").Format = "N2"
            ' TOT_COUNT is an item count and uses N0, so 1234 shows as 1,234 with no decimals. The
            ' quantity columns keep N2 so fractional quantities still show.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT").Format = "N0"
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT_KOLICINA").Format = "N2"

            ' Band 1 amounts and quantity use N2 like the band 0 totals. ar_cijena and gpdv_name
            ' get no format string here, so they are shown in the grid's default text form for
            ' their data type.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("Kolicina").Format = "N2"
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOTAL").Format = "N2"
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PDV").Format = "N2"
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PNP").Format = "N2"
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("OSNOVICA").Format = "N2"
            ''-------------------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            ' Numbers are right-aligned and names left-aligned in both bands, and the headers
            ' below get the same alignment so each caption sits over its values.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_OSNOVICA").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' The remaining band 0 totals are right-aligned, so digits of equal place value line
            ' up down the column. With N2 the decimal points also line up.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PDV").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PNP").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_UKUPNO").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT_KOLICINA").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' The article code and name are left-aligned like the group name in band 0, so the
            ' text columns read from the left edge in both levels.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            ' gpdv_name holds text but is right-aligned, matching the number columns on either
            ' side of it in the band 1 order set at the end.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("gpdv_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("Kolicina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOTAL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PDV").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PNP").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("OSNOVICA").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ''-------------------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            ' Header alignment repeats the cell alignment column by column. A column added to one
            ' list needs the same entry in the other, or its caption and its values will sit on
            ' opposite sides.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_OSNOVICA").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PDV").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PNP").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_UKUPNO").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT_KOLICINA").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Band 1 header alignment uses the same left and right split as the band 1 cells
            ' above, including the right-aligned gpdv_name.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("gpdv_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("Kolicina").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOTAL").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PDV").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PNP").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("OSNOVICA").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            ''-------------------------------------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Width = 200
            ' The visible band 0 widths add up to 750: 200 for the name, then 70, 90, 100, 90, 90
            ' and 110 for the counts and amounts.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_OSNOVICA").Width = 100
            ' Widths are in pixels and set per column, so the amounts get different space.
            ' TOT_UKUPNO gets the most at 110 and TOT_PDV and TOT_PNP the least at 90.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PDV").Width = 90
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PNP").Width = 90
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_UKUPNO").Width = 110
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT").Width = 70
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT_KOLICINA").Width = 90

            ' At 50, ar_sifra is the narrowest column in either band. ar_naziv at 180 is the
            ' widest in band 1, since names are the longest values there.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").Width = 50
            ' The visible band 1 widths add up to 740 with OSNOVICA hidden, or 850 if it is shown.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Width = 180
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").Width = 80
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("gpdv_name").Width = 90
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("Kolicina").Width = 70
            ' TOTAL at 110 matches TOT_UKUPNO in band 0, so line totals and group totals get the
            ' same room.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOTAL").Width = 110
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PDV").Width = 80
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PNP").Width = 80
            ' This width takes effect only when OSNOVICA is shown. At that point band 1 grows by
            ' 110, from 740 to 850, as the existing width note gives.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("OSNOVICA").Width = 110
            '----------------------
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("ga_name").Header.VisiblePosition = 0
            ' VisiblePosition orders the columns left to right from 0. Band 0 puts the article
            ' count and quantity right after the name. The money columns follow in the order base,
            ' PDV, PNP and total. Hidden id columns get no position.
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT").Header.VisiblePosition = 1
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_COUNT_KOLICINA").Header.VisiblePosition = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_OSNOVICA").Header.VisiblePosition = 3
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PDV").Header.VisiblePosition = 4
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_PNP").Header.VisiblePosition = 5
            Me.UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOT_UKUPNO").Header.VisiblePosition = 6
            '.............................................
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_sifra").Header.VisiblePosition = 0
            ' Band 1 order is code, name, tax group, price and quantity, then the amount columns.
            ' gpdv_name at 2 comes before ar_cijena at 3, the reverse of their order in the width
            ' list.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Header.VisiblePosition = 1
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("gpdv_name").Header.VisiblePosition = 2
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_cijena").Header.VisiblePosition = 3
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("Kolicina").Header.VisiblePosition = 4
            ' OSNOVICA keeps slot 5 while hidden. Hidden columns take no space, so PDV is drawn
            ' right after Kolicina until OSNOVICA is shown again.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("OSNOVICA").Header.VisiblePosition = 5
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PDV").Header.VisiblePosition = 6
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("PNP").Header.VisiblePosition = 7
            ' TOTAL takes the last slot, 8, so the line total ends each article row. This matches
            ' TOT_UKUPNO at the end of each group row.
            Me.UltraGrid_Main.DisplayLayout.Bands(1).Columns("TOTAL").Header.VisiblePosition = 8
        Catch ex As Exception
            ' The error is only written to the log and nothing is shown to the user. The grid
            ' keeps whatever layout was applied before the failing step.
            mod_log_ErrorFileWrite("7870900718" & vbCrLf & ex.ToString)
        End Try
    End Sub
End Class
