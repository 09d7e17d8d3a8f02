Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.Math

Partial Public Class frm_Pregledi_RACUN_List_Detaljno
    Inherits Form


#Region "UltraGrid_Main    - INITIALIZE"

    ''' <summary>
    ''' Runs whenever the grid binds its data source. Band 0 holds the receipts and band 1 their
    ''' item lines, so the source must carry a parent-child relation. With a flat source, every
    ''' Bands(1) access throws and the rest of the layout is abandoned.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout

        ' Every statement below shares one Try, so the first band or column key that fails stops
        ' the handler at that point. The later captions, formats, alignments, positions and
        ' widths, and the closing view setup, are then all skipped for that bind.
        Try


            'GRID:
            UltraGrid_Main.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_RAD_OSNOVNO.varConfig_FONT_SIZE_LIST_RACUNI_PONUDE

            ' Colors are copied from ObjSkin_FORMS when the layout initialises. Color is a value
            ' type, so later changes to the skin object do not reach the grid until this handler
            ' runs again.
            UltraGrid_Main.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor

            UltraGrid_Main.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            ' Band 0 border colors come from the base Frm_Sel_GridView entries of the skin, while
            ' band 1 reads the matching Band1 entries. A skin needs both sets filled for the two
            ' levels to look consistent.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_RowBorderColor

            ' Band 1 takes the separate Band1 entries of the skin, so receipt rows and item lines
            ' can be colored apart.
            UltraGrid_Main.DisplayLayout.Bands(1).Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_RowBorderColor

            ' The grid's caption bar borrows the band 0 column header colors, so it follows the
            ' header back and fore colors rather than having caption entries of its own.
            UltraGrid_Main.DisplayLayout.CaptionAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.CaptionAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor

            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            ' BackColor2 is the second color of a gradient. It only shows when the appearance has
            ' a gradient style, and no gradient style is set in this handler.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(0).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor

            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_BackColor2
            UltraGrid_Main.DisplayLayout.Bands(1).Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_ColHeader_ForeColor

            ' These are the ordinary band 0 row colors. Selected rows get their own appearance
            ' below.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor

            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_Row_BackColor

            ' For selected rows, SelectedRowAppearance is applied on top of RowAppearance. Band 0
            ' and band 1 take separate SelRow entries, so a selected receipt and a selected item
            ' line can be highlighted differently.
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(0).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2

            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_ForeColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor
            UltraGrid_Main.DisplayLayout.Bands(1).Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_Band1_SelRow_BackColor2

            ' The scroll bar takes the band 0 row back color, so it blends with the receipt rows
            ' rather than with the grid background set above.
            UltraGrid_Main.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor

            ' Replaces the control font with Tahoma 9 regular. The configured size set at the top
            ' went to DisplayLayout.Appearance, which is a separate object, so this assignment
            ' leaves that value in place.
            UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular)

            ' HeaderVisible hides each band's caption bar and ColHeadersVisible hides the column
            ' header row. With both off, the captions and header alignments set below are not seen
            ' in this layout unless headers are switched back on.
            UltraGrid_Main.DisplayLayout.Bands(0).HeaderVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).HeaderVisible = False

            UltraGrid_Main.DisplayLayout.Bands(0).ColHeadersVisible = False
            UltraGrid_Main.DisplayLayout.Bands(1).ColHeadersVisible = False

            UltraGrid_Main.DisplayLayout.Bands(0).Indentation = 20
            ' Child rows are indented 140 pixels against 20 for band 0, so the item lines sit
            ' visibly beneath their receipt.
            UltraGrid_Main.DisplayLayout.Bands(1).Indentation = 140

            ' One counter serves both loops. Each For statement resets it, so reusing it needs no
            ' clearing.
            Dim i As Integer

            ' The counts are taken once, before the loops. Every column starts hidden and
            ' read-only, so any column the data source brings stays out of sight unless it is
            ' un-hidden by name below.
            Dim ragridbn_band0_index_broj As Int32 = UltraGrid_Main.DisplayLayout.Bands(0).Columns.Count
            ' A band with no columns gives a count of 0, and For i = 0 To -1 runs no iterations,
            ' so an empty band passes through without error. The band itself must still exist,
            ' because Bands(1) on a single-band source throws before this point.
            Dim ragridbn_band1_index_broj As Int32 = UltraGrid_Main.DisplayLayout.Bands(1).Columns.Count


            '...Setting the Grid to NO Activation:
            For i = 0 To ragridbn_band0_index_broj - 1
                ' NoEdit still lets a cell be activated and selected; it only blocks editing. Rows
                ' can be browsed but their values never changed from the grid.
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).CellActivation = UltraWinGrid.Activation.NoEdit
                ' Hiding by index reaches every column, including ones whose names are not known
                ' here. That is why the shown set is built by un-hiding named keys afterwards
                ' rather than by hiding the unwanted ones.
                UltraGrid_Main.DisplayLayout.Bands(0).Columns(i).Hidden = True
            Next

            ' The same rule applies to band 1: every item-line column starts hidden and read-only
            ' before the named ones are shown.
            For i = 0 To ragridbn_band1_index_broj - 1
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(i).CellActivation = UltraWinGrid.Activation.NoEdit
                UltraGrid_Main.DisplayLayout.Bands(1).Columns(i).Hidden = True
            Next


            '...Setting the Visibility of Columns
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Hidden = False
            ' Only rz_broj_full and the columns un-hidden in this block are shown. The captions,
            ' formats, alignments and positions set below for other band 0 columns, such as
            ' na_ime, st_description and the rz_fis_ fields, show only if those columns are made
            ' visible. Every key used here must match a data source column exactly, or the lookup
            ' throws and lands in the Catch.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Hidden = False

            ' After this block band 0 shows ten columns: rz_broj_full, rz_vrijeme, np_name,
            ' kn_name, ks_name, rz_popust, tv_ime, rz_pdv, rz_pnp and rz_iznos. Un-hiding does not
            ' undo NoEdit, so these columns stay read-only.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Hidden = False


            ' Band 1 ends up with seven visible columns: ar_naziv and the six rs_ value columns.
            ' Every other column of the item-line source stays hidden by the loop above.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Hidden = False

            '...Defining CAPTIONS 
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Header.Caption = str_GridHeader_BROJ_RACUNA
            ' Each caption takes the string held in its field at this moment. Assigning a new
            ' string to the field later does not change the header until the layout initialises
            ' again.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Header.Caption = str_GridHeader_NADNEVAK

            ' str_GridHeader_IZNOS, _PDV, _PNP and _P_PERCENT are also used for band 1 below.
            ' Changing one of those fields therefore retitles the matching column in both bands.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Header.Caption = str_GridHeader_IZNOS
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Header.Caption = str_GridHeader_PDV
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Header.Caption = str_GridHeader_PNP
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Header.Caption = str_GridHeader_P_PERCENT

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Header.Caption = str_GridHeader_KONOBAR
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Header.Caption = str_GridHeader_PLACANJE
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Header.Caption = str_GridHeader_KASA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Header.Caption = str_GridHeader_TVRTKA
            ' na_ime gets a caption but is not un-hidden above, so this caption only matters if
            ' that column is shown later.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("na_ime").Header.Caption = str_GridHeader_OSOBA

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_description").Header.Caption = str_GridHeader_STOL
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").Header.Caption = str_GridHeader_NAPOMENA

            ' The twelve rz_fis_ columns captioned from here on stay hidden in this layout. They
            ' still shape what the band 0 source must contain, because each one is looked up by
            ' name here and again for format, alignment and position.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Header.Caption = str_GridHeader_FISK_UUID

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Header.Caption = str_GridHeader_VRIJEME_SLANJA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Header.Caption = str_GridHeader_VRIJEME_OBRADE

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Header.Caption = str_GridHeader_JIR_RACUNA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Header.Caption = str_GridHeader_PARAGON_BROJ

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_pos_pros").Header.Caption = str_GridHeader_OZN_PP
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_nap_uredaja").Header.Caption = str_GridHeader_OZN_NU

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Header.Caption = str_GridHeader_ZASTITNI_KOD

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Header.Caption = str_GridHeader_ND
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Header.Caption = str_GridHeader_ST
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Header.Caption = str_GridHeader_RN_POVEZNICA
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Header.Caption = str_GridHeader_NP


            ' Band 1 reuses the band 0 caption fields for its discount, amount, PDV and PNP
            ' columns. It has its own fields only for ar_naziv, rs_cijena and rs_kolicina.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Header.Caption = str_GridHeader_P_PERCENT
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Header.Caption = str_GridHeader_NAZIV_ARTIKLA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Header.Caption = str_GridHeader_CIJENA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Header.Caption = str_GridHeader_KOLICINA
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Header.Caption = str_GridHeader_IZNOS
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Header.Caption = str_GridHeader_PDV
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Header.Caption = str_GridHeader_PNP


            ' Day first, four-digit year, 24-hour clock with seconds. The same pattern is used for
            ' the fiscal send and processing times, so the three time columns read alike.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Format = "dd.MM.yyyy HH:mm:ss"

            ' N2 prints the stored value with two decimals and does not scale it the way P would.
            ' A discount of 15 shows as 15.00, so the percent caption only fits if the value is
            ' already on a 0 to 100 scale. Group and decimal separators follow the current
            ' culture; 1234.5 shows as 1,234.50 under en-US.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Format = "N2"
            ' Format changes only the displayed text, not the cell value the source supplied.
            ' Under en-US, an amount of 7.1 shows as 7.10 and 1234 shows as 1,234.00.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Format = "N2"

            ' The pattern takes effect on date-time values. A time of 2:07:09 PM shows its clock
            ' part as 14:07:09, after the date written in day.month.year order.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Format = "dd.MM.yyyy HH:mm:ss"
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Format = "dd.MM.yyyy HH:mm:ss"

            ' Quantities also get two decimals, so a quantity of 3 shows as 3.00 and 0.5 as 0.50.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Format = "N2"
            ' rs_popust uses the same N2 rule as rz_popust, so a line discount of 10 shows as
            ' 10.00, not as a scaled percentage.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Format = "N2"
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Format = "N2"

            '...Defining Appearances 
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").CellAppearance.TextHAlign = HAlign.Left
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").CellAppearance.TextHAlign = HAlign.Left

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").CellAppearance.TextHAlign = HAlign.Right

            ' Text columns in band 0 are right-aligned like the amounts; only the receipt number
            ' and time sit on the left.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("na_ime").CellAppearance.TextHAlign = HAlign.Right

            ' From st_description through rz_fis_np, every alignment applies to a hidden column
            ' and takes effect only once that column is shown.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_description").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").CellAppearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").CellAppearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").CellAppearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_pos_pros").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_nap_uredaja").CellAppearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").CellAppearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").CellAppearance.TextHAlign = HAlign.Right

            ' In band 1 only the article name is left-aligned; every numeric column is
            ' right-aligned so decimals line up.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").CellAppearance.TextHAlign = HAlign.Left

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").CellAppearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").CellAppearance.TextHAlign = HAlign.Right

            '...HEADER:
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Header.Appearance.TextHAlign = HAlign.Left
            ' Header alignment repeats each column's cell alignment one for one: left for
            ' rz_broj_full, rz_vrijeme and ar_naziv, and right for the rest. A change to a cell
            ' alignment above needs the same change here to keep header and values together.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Header.Appearance.TextHAlign = HAlign.Left

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Header.Appearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("na_ime").Header.Appearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_description").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Header.Appearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Header.Appearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Header.Appearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_pos_pros").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_nap_uredaja").Header.Appearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Header.Appearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Header.Appearance.TextHAlign = HAlign.Right

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Header.Appearance.TextHAlign = HAlign.Left

            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Header.Appearance.TextHAlign = HAlign.Right
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Header.Appearance.TextHAlign = HAlign.Right

            '...Defining Header position
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_broj_full").Header.VisiblePosition = 0
            ' VisiblePosition orders columns left to right within a band. The visible band 0
            ' columns read rz_broj_full, rz_vrijeme, rz_popust, rz_iznos, rz_pnp, rz_pdv, np_name,
            ' kn_name, ks_name, tv_ime. Because st_description at 8 and na_ime at 11 are hidden,
            ' ks_name at 9 appears right after kn_name at 7.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_vrijeme").Header.VisiblePosition = 1

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_popust").Header.VisiblePosition = 2
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_iznos").Header.VisiblePosition = 3
            ' rz_pnp is placed before rz_pdv here, the reverse of the caption and alignment
            ' blocks. Band 1 below uses the same PNP-then-PDV order.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pnp").Header.VisiblePosition = 4
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_pdv").Header.VisiblePosition = 5

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("np_name").Header.VisiblePosition = 6
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("kn_name").Header.VisiblePosition = 7
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("st_description").Header.VisiblePosition = 8
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("ks_name").Header.VisiblePosition = 9
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("tv_ime").Header.VisiblePosition = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("na_ime").Header.VisiblePosition = 11


            ' rz_napomena and the twelve rz_fis_ columns are given positions 14 to 26. These are
            ' all higher than the positions 0 to 10 given to the visible band 0 columns.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_napomena").Header.VisiblePosition = 14
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_uuid").Header.VisiblePosition = 15

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_slanja").Header.VisiblePosition = 16
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_vrijeme_obrade").Header.VisiblePosition = 17

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_jir").Header.VisiblePosition = 18
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_paragon_broj").Header.VisiblePosition = 19

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_pos_pros").Header.VisiblePosition = 20
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_ozn_nap_uredaja").Header.VisiblePosition = 21

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_zastitni_kod").Header.VisiblePosition = 22

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_naknadna_dostava_str").Header.VisiblePosition = 23
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_storno_sign").Header.VisiblePosition = 24
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_racun_source_broj_full").Header.VisiblePosition = 25
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("rz_fis_np").Header.VisiblePosition = 26

            ' Band 1 reads name, price, discount, quantity, PNP, PDV, and ends with the line
            ' amount as the rightmost column.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Header.VisiblePosition = 0
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Header.VisiblePosition = 1
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Header.VisiblePosition = 2
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Header.VisiblePosition = 3
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Header.VisiblePosition = 4
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Header.VisiblePosition = 5
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Header.VisiblePosition = 6

            '...Defining Width
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("ar_naziv").Width = 190
            ' Widths are in pixels and are set only for band 1; band 0 columns keep whatever
            ' widths the grid gives them. The seven band 1 widths add up to 680, so an item line
            ' needs 680 pixels of columns beyond its indentation.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_cijena").Width = 90
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_popust").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_kolicina").Width = 80
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pnp").Width = 70
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_pdv").Width = 80
            ' At 100 pixels, rs_iznos is the widest of the numeric columns. That leaves room for
            ' larger N2 totals such as 12,345.67.
            UltraGrid_Main.DisplayLayout.Bands(1).Columns("rs_iznos").Width = 100

            '...OBAVEZNO INICIJALIZIRATI FORMU s OVOM VARIJABLOM:
            enum_RacuniListView = Enum_Racuni_View_Index.VIEW_1
            ' enum_RacuniListView is set to VIEW_1 just before this call, as the note above
            ' requires. Because the handler runs on every bind, each rebind resets the view index
            ' to VIEW_1 and calls StartOption_PRIKAZ again. A failure anywhere above skips both
            ' steps.
            StartOption_PRIKAZ()

        Catch ex As Exception
            ' Only logs under this fixed code and does not rethrow. The form stays open with
            ' whatever part of the layout was applied before the failure.
            mod_log_ErrorFileWrite("45810022" & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region


End Class
