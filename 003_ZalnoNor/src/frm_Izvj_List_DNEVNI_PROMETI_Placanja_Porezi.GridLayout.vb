' Sets up a two-level Infragistics UltraGrid when its layout initializes. Band 0 rows show a
' dd.MM.yyyy date column with amount totals, and band 1 child rows show payment and tax columns.
' The handler calls the shared expand routine, hides all headers and applies skin colours from
' ObjSkin_FORMS. It then hides every column and unhides a fixed set, giving each one a caption,
' width, format, alignment and display order. Any exception is written to the error log and not
' rethrown, so one missing column key stops the rest of the setup without the form noticing.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Linq
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinToolbars
Partial Public Class frm_Izvj_List_DNEVNI_PROMETI_Placanja_Porezi
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs each time the grid raises InitializeLayout. The code indexes Bands(1) directly, so the
    ''' bound data must have a child band. Without one, the first Bands(1) access throws, the catch
    ''' logs it, and every setting after that point stays at the grid default.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try


            ' i is the shared loop index for both column loops. n1 and n2 hold the band column
            ' counts, read once before the loops run.
            Dim i As Integer
            Dim n1 As Integer
            Dim n2 As Integer

            ' The shared module routine is called on this grid before any band settings are
            ' applied.
            mod_ULTRAGRID_MAIN.mod_ultra_grid_ExpandAll(UltraGrid_Main)
            ' Band and column headers are hidden in both bands. The captions assigned further down
            ' stay on the column header objects, but the grid does not show them while
            ' ColHeadersVisible is False.
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False
            ' Band 1 is indented 100 pixels against 20 for band 0, so child rows sit visibly to
            ' the right of their parent row.
            UltraGrid_Main.DisplayLayout.Bands(0).Indentation = 20
            UltraGrid_Main.DisplayLayout.Bands(1).Indentation = 100
            ' Cell borders are removed, and any cell click selects the whole row. With NoEdit set
            ' on every column below, the grid acts as a read-only list.
            UltraGrid_Main.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.None
            UltraGrid_Main.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
            ' The grid background comes from the form skin, so changing the skin object recolours
            ' this grid without touching this handler.
            UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor


            'SKIN
            UltraGrid_Main.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            ' The band 0 cell border colour above uses Frm_Sel_GridView_Row_BackColor, the same
            ' value assigned to the row BackColor below, so cell borders blend into the row. The
            ' row border has its own skin entry.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_RowBorderColor
            ' Band 1 repeats the same pairing with its Band1 skin entries: cell border equals the
            ' band 1 row back colour.
            UltraGrid_Main.DisplayLayout.Bands(1).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_RowBorderColor
            'COL/CAPTION
            UltraGrid_Main.DisplayLayout.CaptionAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            ' Caption colours reuse the band 0 column header colours, so the caption area and the
            ' band 0 headers share one look.
            UltraGrid_Main.DisplayLayout.CaptionAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            ' Band 0 and band 1 headers read separate skin properties, which lets a skin style
            ' parent and child headers differently.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_ForeColor
            'ROW
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
            ' Row fore and back colours are set per band. Band 1 reads the Band1 entries so child
            ' rows can be told apart from their parent.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            'SELECTED ROW
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
            ' Selected-row colours are set per band, each with a second back colour alongside the
            ' first.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor2

            ' Selected rows in both bands are drawn bold, on top of the selected colours above.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.FontData.Bold = DefaultableBoolean.True
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.FontData.Bold = DefaultableBoolean.True

            ' The scrollbar background uses the same skin colour as band 0 rows.
            UltraGrid_Main.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor

            ' Both column counts are read before the loops. Each loop visits every column of its
            ' band, makes it NoEdit and hides it. Any column the data source adds later therefore
            ' stays hidden and read-only unless it is named in the unhide lists below.
            n1 = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            n2 = UltraGrid_Main.DisplayLayout.Bands(1).Columns.Count
            For i = 0 To n1 - 1
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            For i = 0 To n2 - 1
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(i).CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(i).Hidden = True
            Next

            ' Only the columns named from here on become visible. Each key must exist in band 0;
            ' an unknown key throws and ends the handler in the catch.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Hidden = False


            ' Band 1 visible columns. PLACANJE_TOTAL is not in this list, so it stays hidden by
            ' the loop above, even though it later receives a format and a visible position.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV_Name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP_Name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Osnovica").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Ukupno").Hidden = False

            'HEADERS
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Header.Caption = str_GridHeader_NADNEVAK

            ' Band 0 and band 1 reuse the same caption strings for their base, PNP, PDV and total
            ' columns, so changing one string relabels both bands.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Header.Caption = str_GridHeader_OSNOVICA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Header.Caption = str_GridHeader_PNP
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Header.Caption = str_GridHeader_PDV
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Header.Caption = str_GridHeader_UKUPNO

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Header.Caption = str_GridHeader_BR_RACUNA

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Header.Caption = str_GridHeader_POCETNI_RACUN
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Header.Caption = str_GridHeader_ZAVRSNI_RACUN

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").Header.Caption = str_GridHeader_PLACANJE
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV_Name").Header.Caption = str_GridHeader_PDV_GRUPA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP_Name").Header.Caption = str_GridHeader_PNP_GRUPA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Osnovica").Header.Caption = str_GridHeader_OSNOVICA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV").Header.Caption = str_GridHeader_PDV
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP").Header.Caption = str_GridHeader_PNP
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Ukupno").Header.Caption = str_GridHeader_UKUPNO


            'WIDTH
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Width = 110

            ' Widths are in pixels. Band 1 gives PLACANJE_NAME 300, more than twice any other
            ' column, and its amount columns run 110 to 130.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Width = 100
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Width = 120

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Width = 110

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Width = 140
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Width = 140

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").Width = 300
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV_Name").Width = 150
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP_Name").Width = 150
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Osnovica").Width = 130
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP").Width = 110
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Ukupno").Width = 130

            ' The date is shown as two-digit day, two-digit month and four-digit year, separated
            ' by dots, whatever the current culture's short date pattern is.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Format = "dd.MM.yyyy"

            ' N2 shows two decimals with the current culture's group and decimal separators. For
            ' example, 1234.5 appears as 1,234.50 under en-US and as 1.234,50 under hr-HR.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Format = "N2"
            ' N0 rounds to a whole number with group separators, so a count of 1234 appears as
            ' 1,234 under en-US.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Format = "N0"

            ' Band 1 amounts use the same N2 format as the band 0 totals, so parent and child
            ' figures show the same precision.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_TOTAL").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Osnovica").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Ukupno").Format = "N2"

            ' PODRAVNANJE BROJCANIH PODATAKA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").CellAppearance.TextHAlign = HAlign.Left


            ' Amount columns are right-aligned. Combined with N2, every value has exactly two
            ' decimals, so the decimal points line up down the column.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").CellAppearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").CellAppearance.TextHAlign = HAlign.Right

            ' PocetniRacunFull and ZavrsniRacunFull are right-aligned but get no Format, so they
            ' show the text of whatever value the data source provides.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").CellAppearance.TextHAlign = HAlign.Right

            ' In band 1 the three name columns are left-aligned and the four amount columns
            ' right-aligned, matching text versus number.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").CellAppearance.TextHAlign = HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV_Name").CellAppearance.TextHAlign = HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP_Name").CellAppearance.TextHAlign = HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Osnovica").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Ukupno").CellAppearance.TextHAlign = HAlign.Right

            ' Header alignment copies each column's cell alignment, so a caption sits over its
            ' values if the headers are ever made visible.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Header.Appearance.TextHAlign = HAlign.Left

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Header.Appearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Header.Appearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Header.Appearance.TextHAlign = HAlign.Right

            ' The band 1 name headers stay left-aligned like their cells.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").Header.Appearance.TextHAlign = HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV_Name").Header.Appearance.TextHAlign = HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP_Name").Header.Appearance.TextHAlign = HAlign.Left

            ' The band 1 amount headers are right-aligned like their cells.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Osnovica").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Ukupno").Header.Appearance.TextHAlign = HAlign.Right

            ' VISIBLE POSITION COL
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_dan").Header.VisiblePosition = 0

            ' Display order is set only by these VisiblePosition values, not by the order of the
            ' earlier statements. Band 0 reads: date, BR_RACUNA, PocetniRacunFull,
            ' ZavrsniRacunFull, OSNOVICA, PDV, PNP, TOTAL. PDV comes before PNP here, although
            ' earlier blocks list PNP first.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("BR_RACUNA").Header.VisiblePosition = 1

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PocetniRacunFull").Header.VisiblePosition = 2
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ZavrsniRacunFull").Header.VisiblePosition = 3

            ' The amount columns take positions 4 to 7, after the date and the three account
            ' columns.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("OSNOVICA").Header.VisiblePosition = 4
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PDV").Header.VisiblePosition = 5
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("PNP").Header.VisiblePosition = 6
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("TOTAL").Header.VisiblePosition = 7


            ' Band 1 order runs from 0 to 7. The hidden PLACANJE_TOTAL keeps slot 1, which has no
            ' effect on screen but would decide its place if that column were unhidden.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_NAME").Header.VisiblePosition = 0
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("PLACANJE_TOTAL").Header.VisiblePosition = 1
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV_Name").Header.VisiblePosition = 2
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP_Name").Header.VisiblePosition = 3
            ' Position 4 onward mirrors the band 0 sequence: base, PDV, PNP, total. Parent and
            ' child amounts therefore appear in the same relative order.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Osnovica").Header.VisiblePosition = 4
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PDV").Header.VisiblePosition = 5
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_PNP").Header.VisiblePosition = 6
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("Porez_Ukupno").Header.VisiblePosition = 7

        Catch ex As Exception
            ' The log entry is a fixed identifier string, a newline, then the full exception text
            ' from ex.ToString. Nothing is rethrown, so the form keeps running with whatever
            ' settings were applied before the failure.
            mod_log_ErrorFileWrite("7289010" + vbNewLine + ex.ToString)
        End Try
    End Sub


End Class
