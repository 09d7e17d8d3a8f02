' Styles the touch-screen order grid whenever its layout initializes. Every column in the first
' band is made non-editable. Fixed column keys then get language-based header captions, left or
' right alignment for cells and headers, number and time display formats, and font sizes and
' weights. Some sizes follow the configured touch font size and the rest are fixed point values.
' Everything runs inside one Try block, so a missing column key stops the remaining settings and
' leaves only a log entry.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class UserControl_KONOBAR_TOUCH
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Fires each time the grid builds its layout, such as when a data source is bound, so every
    ''' setting here is applied again at that point. Each column is looked up by key in band 0, so
    ''' this method depends on the bound data supplying exactly these column names.
    ''' </summary>
    Private Sub UltraGrid_Main_VIEW_1_B_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles UltraGrid_Main_VIEW_1_B.InitializeLayout

        ' Any exception jumps straight to the Catch, including the one raised when a key passed to
        ' Columns(...) is not in the band. Settings applied before that point stay in effect, and
        ' those after it are skipped without any visible error.
        Try

            'this prevents typing in the textbox in the cb_ eg cb editor
            For Each oCol In UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns
                ' This touches the grid whose event is running, so its cells become read-only as
                ' its layout initializes. NoEdit still lets a cell take
                ' focus but blocks typing into it.
                oCol.CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            Next


            ' Sets the grid-wide base font from the configuration. It applies wherever a cell or
            ' header has no size of its own, and the per-column cell sizes further down replace it
            ' for every listed column.
            Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Appearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH
            ' Bold is the layout-wide default here. The per-column Bold settings below switch it
            ' off again for every cell column except ar_naziv, wkss_kolicina and wkss_iznos, which
            ' set it to True.
            Me.UltraGrid_Main_VIEW_1_B.DisplayLayout.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None

            ' ResizeAllColumns stretches or shrinks every column so that together they span the
            ' grid's visible width, and their widths follow the control's size instead of
            ' scrolling sideways.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            'caption header 
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").Header.Caption = str_UC_Konobar_GridHeader_KPD
            ' Captions come from language strings, so header text changes with the loaded language
            ' while the column keys used for lookup stay the same.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_naziv").Header.Caption = mod_LANGUAGE.str_UC_Konobar_GridHeader_NAZIV
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_jmj").Header.Caption = mod_LANGUAGE.str_UC_Konobar_GridHeader_JMJ

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpdv_name").Header.Caption = str_UC_Konobar_GridHeader_PDV_GRUPA
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpnp_name").Header.Caption = str_UC_Konobar_GridHeader_PNP_GRUPA
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("mi_oznaka").Header.Caption = str_UC_Konobar_GridHeader_MJ_IZDAVANJA

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_kolicina").Header.Caption = str_UC_Konobar_GridHeader_KOLICINA
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_popust").Header.Caption = str_UC_Konobar_GridHeader_POPUST

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena_bez_popusta").Header.Caption = str_UC_Konobar_GridHeader_CIJ_OSN
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena").Header.Caption = str_UC_Konobar_GridHeader_CIJENA

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pdv").Header.Caption = str_UC_Konobar_GridHeader_PDV
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pnp").Header.Caption = str_UC_Konobar_GridHeader_PNP

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_iznos").Header.Caption = str_UC_Konobar_GridHeader_IZNOS

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").Header.Caption = str_UC_Konobar_GridHeader_NAPOMENA

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_izdavanja").Header.Caption = str_UC_Konobar_GridHeader_VRIJ_IZDAVANJA
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_dostave").Header.Caption = str_UC_Konobar_GridHeader_VRIJ_DOSTAVE

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_slijed_oznaka").Header.Caption = str_UC_Konobar_GridHeader_SLIJED

            'horizontal allignment
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            ' Columns from wkss_kolicina to wkss_cijena, wkss_iznos, the two time columns and
            ' wkss_nar_slijed_oznaka align right. All the others align left, including wkss_pdv
            ' and wkss_pnp.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpdv_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpnp_name").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("mi_oznaka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_popust").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena_bez_popusta").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pdv").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pnp").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_iznos").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_izdavanja").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_dostave").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_slijed_oznaka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            'header allignment
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left

            ' Each header repeats its column's cell alignment, so the caption sits over the same
            ' edge as the values beneath it. A change to one alignment list needs the same change
            ' in the other to keep them matched.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_naziv").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_jmj").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpdv_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpnp_name").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("mi_oznaka").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_kolicina").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_popust").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena_bez_popusta").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pdv").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pnp").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_iznos").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Left

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_izdavanja").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_dostave").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_slijed_oznaka").Header.Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            'display format
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_kolicina").Format = "N2"

            ' N2, like the wkss_kolicina format above, shows two decimal places with the current
            ' culture's group separator, e.g. 1234.5 displays as 1,234.50 under en-US. It changes
            ' only the displayed text, not the value held in the cell.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_popust").Format = "N2"
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena_bez_popusta").Format = "N2"
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena").Format = "N2"
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pdv").Format = "N2"
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pnp").Format = "N2"

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_iznos").Format = "N2"

            ' HH:mm gives 24-hour hours and minutes, so a stored 14:05:37 displays as 14:05 with
            ' the date and seconds hidden. This takes effect only when the column holds date/time
            ' values.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_izdavanja").Format = "HH:mm"
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_dostave").Format = "HH:mm"

            'cells
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").CellAppearance.FontData.SizeInPoints = 8
            ' Cell sizes mix fixed points with values derived from the configured touch size.
            ' ar_naziv uses it as is, ar_jmj, wkss_kolicina and wkss_cijena take it minus 3, and
            ' wkss_iznos takes it minus 1. With 12 configured, these become 12, 9, 9, 9 and 11
            ' points.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH
            ' The subtraction has no lower bound, so the configured size must be above 3 for these
            ' columns to get a positive point size.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 3

            ' Fixed 7-point sizes do not follow the configured size, so changing the configuration
            ' leaves these columns at 7 points.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpdv_name").CellAppearance.FontData.SizeInPoints = 7
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpnp_name").CellAppearance.FontData.SizeInPoints = 7
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("mi_oznaka").CellAppearance.FontData.SizeInPoints = 7

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 3
            ' wkss_popust and wkss_cijena_bez_popusta stay at a fixed 8 points, while the
            ' neighbouring wkss_cijena follows the configured size minus 3.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_popust").CellAppearance.FontData.SizeInPoints = 8

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena_bez_popusta").CellAppearance.FontData.SizeInPoints = 8
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 3

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pdv").CellAppearance.FontData.SizeInPoints = 7
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pnp").CellAppearance.FontData.SizeInPoints = 7

            ' wkss_iznos is one point below the configured size and also bold, so with 12
            ' configured it renders at 11-point bold. That makes it the largest derived cell size
            ' after ar_naziv.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_iznos").CellAppearance.FontData.SizeInPoints = varConfig_TABLICA_RACUN.var_CONFIG_TablicaRacun_FONT_SIZE_TOUCH - 1
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").CellAppearance.FontData.SizeInPoints = 8

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_izdavanja").CellAppearance.FontData.SizeInPoints = 7
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_dostave").CellAppearance.FontData.SizeInPoints = 7

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_slijed_oznaka").CellAppearance.FontData.SizeInPoints = 7

            ' An explicit False is needed here, not just an unset value, because the layout-wide
            ' Bold set earlier would otherwise make these cells bold too.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_naziv").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_jmj").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpdv_name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpnp_name").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("mi_oznaka").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_kolicina").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_popust").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena_bez_popusta").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pdv").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pnp").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_iznos").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_izdavanja").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_dostave").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_slijed_oznaka").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            'caption
            UltraGrid_Main_VIEW_1_B.DisplayLayout.CaptionAppearance.FontData.SizeInPoints = 8
            ' Together with the size set just above, the caption bar gets 8-point regular text.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.CaptionAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            'override
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 8
            ' Override.HeaderAppearance is the default for every column header. The per-column
            ' header sizes that follow take priority over its 8 points, but its non-bold setting
            ' stays in force for all headers, since none of them set Bold themselves.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False

            'increse header size
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_kpd_sifra").Header.Appearance.FontData.SizeInPoints = 8
            ' Header sizes are all fixed and ignore the configured font size. ar_naziv, ar_jmj,
            ' wkss_kolicina and wkss_iznos get 9 points, ar_kpd_sifra, wkss_popust and both
            ' wkss_cijena columns get 8, and every remaining column gets 7.
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_naziv").Header.Appearance.FontData.SizeInPoints = 9
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("ar_jmj").Header.Appearance.FontData.SizeInPoints = 9

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpdv_name").Header.Appearance.FontData.SizeInPoints = 7
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("gpnp_name").Header.Appearance.FontData.SizeInPoints = 7
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("mi_oznaka").Header.Appearance.FontData.SizeInPoints = 7

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_kolicina").Header.Appearance.FontData.SizeInPoints = 9
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_popust").Header.Appearance.FontData.SizeInPoints = 8

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena_bez_popusta").Header.Appearance.FontData.SizeInPoints = 8
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_cijena").Header.Appearance.FontData.SizeInPoints = 8

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pdv").Header.Appearance.FontData.SizeInPoints = 7
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_pnp").Header.Appearance.FontData.SizeInPoints = 7

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_iznos").Header.Appearance.FontData.SizeInPoints = 9
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_napomena").Header.Appearance.FontData.SizeInPoints = 7

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_izdavanja").Header.Appearance.FontData.SizeInPoints = 7
            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_vrijeme_dostave").Header.Appearance.FontData.SizeInPoints = 7

            UltraGrid_Main_VIEW_1_B.DisplayLayout.Bands(0).Columns("wkss_nar_slijed_oznaka").Header.Appearance.FontData.SizeInPoints = 7

        Catch ex As Exception
            ' The fixed code string, a line break and the full exception text mark this handler's
            ' failures in the error log. The exception goes no further, so the grid still
            ' displays, keeping only the settings made before the failure.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("250119760023" & vbCrLf & ex.ToString)
        End Try

    End Sub

End Class
