' Configures the form's main import grid and routes its button clicks. When the grid initializes
' its layout, one handler chooses which columns are shown. It then sets their captions, widths,
' alignment, formats, font sizes and two color groups. A separate routine colors each row's
' pes_add_STATUS cell by matching its text against three status constants. The four navigation
' buttons share one handler that hands the clicked button's Name to a grid helper, and the three
' action buttons share another that dispatches on Name. Every handler catches any exception and
' writes it, prefixed by its own numeric code, to the error log.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frm_Skladiste_PRIMKA_EXT_Import
    Inherits System.Windows.Forms.Form

#Region " HANDELS "

#End Region

#Region " EVENTS "

    ''' <summary>
    ''' Runs when the grid lays out its bands, for example after its data source is bound, so every
    ''' column key used below must exist in that data. A missing key makes Columns(key) throw, and
    ''' the Catch then skips all remaining settings in this handler.
    ''' </summary>
    Private Sub UltraGrid_Main_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main.InitializeLayout
        Try


            ' The Hidden = False lines that follow run after this helper, so they take effect over
            ' whatever it sets on each column. The keys listed below are the only columns this
            ' handler makes visible.
            Call mod_ultra_grid_SetAllColumns_Unvisible_NoEdit(UltraGrid_Main)

            ' font size
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            ' Headers and cells share a 10 pt, non-bold base. The per-column font sizes set later
            ' override this base only for the columns they name.
            UltraGrid_Main.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Override.CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            ' Two header lines leave room for the captions built with vbNewLine further down. For
            ' example, pes_uk_VPC gets str_GridHeader_UKUPNO on the first line and
            ' str_GridHeader_VPC on the second.
            UltraGrid_Main.DisplayLayout.Bands(0).ColHeaderLines = 2
            UltraGrid_Main.DisplayLayout.Bands(0).GroupHeaderLines = 2

            ' Selected rows get a flat background with no gradient.
            UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            ' selected									
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_barcode").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_naziv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_jmj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_cijena_vpc").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_pov_nak").Hidden = False

            ' pes_kolicina is kept as its own block of visible columns, apart from the price
            ' columns above and the percentage columns below.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_kolicina").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_rabat_postotak").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_porez_postotak").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_uk_VPC").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_uk_PDV").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_uk_POV_NAK").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_uk_MPC").Hidden = False


            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_barcode_ean").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_naziv").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_jmj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_jmj_paket_kol").Hidden = False


            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").Hidden = False
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Hidden = False

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_add_STATUS").Hidden = False

            ' Each call passes the column key, the header caption, a format string, a width, two
            ' alignments and a final 0. Several captions reuse the same constant
            ' (str_GridHeader_SIFRA, BARKOD, JMJ) for columns from different groups, so only the
            ' color groups set later tell those columns apart on screen.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_sifra", str_GridHeader_SIFRA, "", 40, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_barcode", str_GridHeader_BARKOD, "", 40, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_naziv", str_GridHeader_NAZIV, "", 120, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_jmj", str_GridHeader_JMJ, "", 30, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_cijena_vpc", str_GridHeader_CIJENA_VPC, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_si_pov_nak", str_GridHeader_POV_NAK, "N2", 40, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)

            ' Quantity uses "N3", so if the helper applies it as a .NET numeric format, 1.5 shows
            ' as 1.500. Prices and totals use "N2", which shows 1.5 as 1.50.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_kolicina", str_GridHeader_KOLICINA, "N3", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_rabat_postotak", str_GridHeader_RB, "N2", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)
            ' The tax percentage uses "N0", so a value of 25 shows as 25 with no decimals.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_porez_postotak", str_GridHeader_PDV_POSTOTAK, "N0", 50, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_uk_VPC", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_VPC, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_uk_PDV", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_PDV, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_uk_POV_NAK", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_POV_NAK, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_uk_MPC", str_GridHeader_UKUPNO & vbNewLine & str_GridHeader_MPC, "N2", 70, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)

            ' The sxt_ columns get wider fixed widths than the matching pes_si_ columns. For
            ' example, the barcode is 70 here against 40 above.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sxt_sifra", str_GridHeader_SIFRA, "", 50, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sxt_barcode_ean", str_GridHeader_BARKOD, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sxt_naziv", str_GridHeader_POVEZNICA & " " & str_GridHeader_SIROVINA, "", 70, Infragistics.Win.HAlign.Left, Infragistics.Win.HAlign.Left, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sxt_jmj", str_GridHeader_JMJ, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sxt_jmj_paket_kol", str_GridHeader_PAKET & " " & str_GridHeader_KOLICINA, "N2", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)

            ' si_ime gets the widest column at 160. Its caption joins two header constants with a
            ' space rather than a line break.
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_ime", str_GridHeader_ZALNONOR & " " & str_GridHeader_SIROVINA, "N2", 160, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_sifra", str_GridHeader_SIFRA, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)
            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "si_jmj", str_GridHeader_JMJ, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)

            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "sysk_name", str_GridHeader_KATEGORIJA, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)


            Call mod_ultra_grid_SetAppereanceOfColumn(UltraGrid_Main, "pes_add_STATUS", str_GridHeader_STATUS, "", 60, Infragistics.Win.HAlign.Right, Infragistics.Win.HAlign.Right, 0)

            ' font size
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_sifra").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_barcode").CellAppearance.FontData.SizeInPoints = 10
            ' Column-level sizes override the 10 pt base set on the Override. The name column is
            ' raised to 12 pt, and quantity, the MPC total, sxt_naziv and si_ime are raised to 11
            ' pt.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_naziv").CellAppearance.FontData.SizeInPoints = 12
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_jmj").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_cijena_vpc").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_si_pov_nak").CellAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_kolicina").CellAppearance.FontData.SizeInPoints = 11

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_rabat_postotak").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_porez_postotak").CellAppearance.FontData.SizeInPoints = 10

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_uk_VPC").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_uk_PDV").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_uk_POV_NAK").CellAppearance.FontData.SizeInPoints = 10
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("pes_uk_MPC").CellAppearance.FontData.SizeInPoints = 11

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_naziv").CellAppearance.FontData.SizeInPoints = 11
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").CellAppearance.FontData.SizeInPoints = 11

            '-- special colors
            Dim color_zalnonor As System.Drawing.Color = Drawing.Color.Gold
            ' Cell text is colored in two groups: Gold for the si_ columns plus sysk_name, and
            ' Khaki for the sxt_ columns. The pes_ columns keep the default cell color.
            Dim color_povezniva As System.Drawing.Color = Drawing.Color.Khaki
            Dim color_gray As System.Drawing.Color = Drawing.Color.Gray

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").CellAppearance.ForeColor = color_zalnonor
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").CellAppearance.ForeColor = color_zalnonor
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").CellAppearance.ForeColor = color_zalnonor
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").CellAppearance.ForeColor = color_zalnonor
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").CellAppearance.ForeColor = color_zalnonor

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_sifra").CellAppearance.ForeColor = color_povezniva
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_barcode_ean").CellAppearance.ForeColor = color_povezniva
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_naziv").CellAppearance.ForeColor = color_povezniva
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_jmj").CellAppearance.ForeColor = color_povezniva
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_jmj_paket_kol").CellAppearance.ForeColor = color_povezniva

            ' -------------
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_ime").Header.Appearance.ForeColor = color_gray
            ' The headers of both colored groups are grayed, while the pes_ headers keep their
            ' default appearance.
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Header.Appearance.ForeColor = color_gray
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_sifra").Header.Appearance.ForeColor = color_gray
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("si_jmj").Header.Appearance.ForeColor = color_gray
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sysk_name").Header.Appearance.ForeColor = color_gray

            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_sifra").Header.Appearance.ForeColor = color_gray
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_barcode_ean").Header.Appearance.ForeColor = color_gray
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_naziv").Header.Appearance.ForeColor = color_gray
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_jmj").Header.Appearance.ForeColor = color_gray
            UltraGrid_Main.DisplayLayout.Bands(0).Columns("sxt_jmj_paket_kol").Header.Appearance.ForeColor = color_gray

        Catch ex As Exception
            ' The integer code is joined with the exception text through &, so it is written as
            ' digits on the first line of the log entry.
            mod_log_ErrorFileWrite(519630607 & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Colors only the pes_add_STATUS cell of each top-level row, leaving the rest of the row
    ''' unchanged. It must run after the grid has rows and the status column exists; otherwise the
    ''' first failing row stops the loop and the error is logged.
    ''' </summary>
    Private Sub UltraGridMain_Set_RowColor()
        Try


            For Each row As UltraGridRow In UltraGrid_Main.Rows
                ' The cell value is passed through the DB-to-app text converter before matching,
                ' so the comparison works on that converter's output rather than the raw cell
                ' value.
                Dim tekst_status As String = mod_convert_data_DB_To_APP_Get_TEXT(row.Cells("pes_add_STATUS").Value)
                ' Matching is exact against the three constants. Any other status, including an
                ' empty one, hits no Case, so its cell keeps whatever color it already had.
                Select Case tekst_status
                    Case str_NEPOVEZANO
                        row.Cells("pes_add_STATUS").Appearance.ForeColor = Drawing.Color.Red
                    Case str_POVEZANO_SIROVINA
                        row.Cells("pes_add_STATUS").Appearance.ForeColor = Drawing.Color.SpringGreen
                    Case str_POVEZANO_TROSAK
                        row.Cells("pes_add_STATUS").Appearance.ForeColor = Drawing.Color.LimeGreen
                End Select
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite(519630608 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all four navigation buttons. Which way the grid moves is decided by the
    ''' helper from the button's Name, so renaming any of these buttons changes what the helper
    ''' receives.
    ''' </summary>
    Private Sub UltraButton_NAVIGATION_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    UltraButton_page_up.Click, _
    UltraButton_up.Click, _
    UltraButton_page_down.Click, _
    UltraButton_down.Click
        Try


            Dim GRID_KUPCI As Infragistics.Win.Misc.UltraButton
            ' CType throws if the sender is not an UltraButton. The Catch below then logs the
            ' error and no navigation happens.
            GRID_KUPCI = CType(sender, Infragistics.Win.Misc.UltraButton)

            Call mod_ultra_grid_NavigateBtnPresseed(UltraGrid_Main, GRID_KUPCI.Name)

        Catch ex As Exception
            mod_log_ErrorFileWrite(519630609 & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The three action buttons share this handler, and Select Case on the button's Name chooses
    ''' the action.
    ''' </summary>
    Private Sub UltraButton_ALL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UltraButton_Uvoz_BluePOS.Click, UltraButton_Povezi.Click, UltraButton_Cancel.Click

        Try

            Dim MyButton As Infragistics.Win.Misc.UltraButton = CType(sender, Infragistics.Win.Misc.UltraButton)

            ' The Case strings must match the controls' Name values exactly. A renamed button
            ' matches no Case, so clicking it then does nothing and nothing is logged.
            Select Case MyButton.Name

                Case "UltraButton_Uvoz_BluePOS"
                    Call StartOption_UVOZ_BLUE_POS()

                Case "UltraButton_Povezi"
                    Call StartOption_POVEZI()

                Case "UltraButton_Cancel"
                    ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                    ' Cancel to the caller.
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End Select

        Catch ex As Exception
            ' Exceptions thrown inside StartOption_UVOZ_BLUE_POS or StartOption_POVEZI that those
            ' routines do not handle themselves end up here and are logged under this code.
            mod_log_ErrorFileWrite(519630610 & vbNewLine & ex.ToString)
        End Try

    End Sub

#End Region

End Class
