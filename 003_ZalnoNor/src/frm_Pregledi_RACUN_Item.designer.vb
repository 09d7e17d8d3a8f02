Partial Class frm_Pregledi_RACUN_Item
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_sifra")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_naziv")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_jmj")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rs_cijena_bez_popusta")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rs_cijena")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpdv_name")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rs_pdv")
        Dim UltraGridColumn25 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gpnp_name")
        Dim UltraGridColumn26 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rs_pnp")
        Dim UltraGridColumn27 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rs_popust")
        Dim UltraGridColumn28 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rs_kolicina")
        Dim UltraGridColumn29 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rs_iznos")
        Dim UltraGridColumn30 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("rs_narudzba_napomena")
        Dim UltraGridColumn31 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("ar_kpd_sifra", 0)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook5 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pregledi_RACUN_Item))
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_broj = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.lbl_vrijeme = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.lbl_konobar = New System.Windows.Forms.Label()
        Me.lbl_stat9 = New System.Windows.Forms.Label()
        Me.lbl_iznos = New System.Windows.Forms.Label()
        Me.lbl_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat8 = New System.Windows.Forms.Label()
        Me.lbl_PNP = New System.Windows.Forms.Label()
        Me.lbl_stat7 = New System.Windows.Forms.Label()
        Me.lbl_stat4 = New System.Windows.Forms.Label()
        Me.lbl_placanje = New System.Windows.Forms.Label()
        Me.lbl_popust = New System.Windows.Forms.Label()
        Me.lbl_stat5 = New System.Windows.Forms.Label()
        Me.lbl_iznos_bez_popusta = New System.Windows.Forms.Label()
        Me.lbl_stat6 = New System.Windows.Forms.Label()
        Me.lbl_stat10 = New System.Windows.Forms.Label()
        Me.lbl_stat11 = New System.Windows.Forms.Label()
        Me.lbl_tvrtka = New System.Windows.Forms.Label()
        Me.lbl_narucitelj = New System.Windows.Forms.Label()
        Me.lbl_stat13 = New System.Windows.Forms.Label()
        Me.lbl_stol = New System.Windows.Forms.Label()
        Me.lbl_stat15 = New System.Windows.Forms.Label()
        Me.lbl_napomena = New System.Windows.Forms.Label()
        Me.lbl_kasa = New System.Windows.Forms.Label()
        Me.lbl_stat16 = New System.Windows.Forms.Label()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.Barcode_RacunNr = New TechnoRiver.BarcodeDeveloper.BarcodeControl()
        Me.lbl_fisk_uuid = New System.Windows.Forms.Label()
        Me.lbl_stat23 = New System.Windows.Forms.Label()
        Me.lbl_fisk_vrijeme_slanja = New System.Windows.Forms.Label()
        Me.lbl_stat17 = New System.Windows.Forms.Label()
        Me.lbl_fisk_vrijeme_obrade = New System.Windows.Forms.Label()
        Me.lbl_stat18 = New System.Windows.Forms.Label()
        Me.lbl_fisk_jir = New System.Windows.Forms.Label()
        Me.lbl_stat25 = New System.Windows.Forms.Label()
        Me.lbl_paragon_broj = New System.Windows.Forms.Label()
        Me.lbl_stat21 = New System.Windows.Forms.Label()
        Me.lbl_fisk_poslovnica = New System.Windows.Forms.Label()
        Me.lbl_stat19 = New System.Windows.Forms.Label()
        Me.lbl_fisk_prod_mjesto = New System.Windows.Forms.Label()
        Me.lbl_stat20 = New System.Windows.Forms.Label()
        Me.lbl_fisk_zast_kod = New System.Windows.Forms.Label()
        Me.lbl_stat24 = New System.Windows.Forms.Label()
        Me.lbl_fisk_stornirani_racun = New System.Windows.Forms.Label()
        Me.lbl_stat26 = New System.Windows.Forms.Label()
        Me.lbl_fisk_naknadna_dostava = New System.Windows.Forms.Label()
        Me.lbl_stat28 = New System.Windows.Forms.Label()
        Me.lbl_fisk_np = New System.Windows.Forms.Label()
        Me.lbl_stat27 = New System.Windows.Forms.Label()
        Me.lbl_fisk_racun_poveznica = New System.Windows.Forms.Label()
        Me.lbl_stat22 = New System.Windows.Forms.Label()
        Me.gbox_fiskalizacija = New System.Windows.Forms.GroupBox()
        Me.lbl_fisk2_posrednik = New System.Windows.Forms.Label()
        Me.lbl_fisk2_id = New System.Windows.Forms.Label()
        Me.lbl_stat45 = New System.Windows.Forms.Label()
        Me.lbl_stat44 = New System.Windows.Forms.Label()
        Me.lbl_stat29 = New System.Windows.Forms.Label()
        Me.lbl_placanje_1 = New System.Windows.Forms.Label()
        Me.lbl_placanje_2 = New System.Windows.Forms.Label()
        Me.lbl_stat30 = New System.Windows.Forms.Label()
        Me.lbl_placanje_3 = New System.Windows.Forms.Label()
        Me.lbl_stat31 = New System.Windows.Forms.Label()
        Me.picbox_qr_code = New System.Windows.Forms.PictureBox()
        Me.lbl_nadnevak = New System.Windows.Forms.Label()
        Me.lbl_stat33 = New System.Windows.Forms.Label()
        Me.lbl_nadnevak_dospijeca = New System.Windows.Forms.Label()
        Me.lbl_stat34 = New System.Windows.Forms.Label()
        Me.gbox_napojnica = New System.Windows.Forms.GroupBox()
        Me.lbl_nap_fisk_fiskalizirano = New System.Windows.Forms.Label()
        Me.lbl_stat42 = New System.Windows.Forms.Label()
        Me.lbl_stat38 = New System.Windows.Forms.Label()
        Me.lbl_nap_fisk_placanje_napojnice = New System.Windows.Forms.Label()
        Me.lbl_stat39 = New System.Windows.Forms.Label()
        Me.lbl_nap_fisk_iznos_napojnice = New System.Windows.Forms.Label()
        Me.lbl_stat35 = New System.Windows.Forms.Label()
        Me.lbl_nap_fisk_vrijeme_slanja = New System.Windows.Forms.Label()
        Me.lbl_nap_fisk_naknadna_dostava = New System.Windows.Forms.Label()
        Me.lbl_stat40 = New System.Windows.Forms.Label()
        Me.lbl_nap_fisk_np = New System.Windows.Forms.Label()
        Me.lbl_stat36 = New System.Windows.Forms.Label()
        Me.lbl_stat41 = New System.Windows.Forms.Label()
        Me.lbl_nap_fisk_vrijeme_obrade = New System.Windows.Forms.Label()
        Me.lbl_nap_fisk_uuid = New System.Windows.Forms.Label()
        Me.lbl_stat37 = New System.Windows.Forms.Label()
        Me.lbl_tip_fiskalizacije = New System.Windows.Forms.Label()
        Me.lbl_stat46 = New System.Windows.Forms.Label()
        Me.lbl_nadnevak_isporuke = New System.Windows.Forms.Label()
        Me.lbl_stat47 = New System.Windows.Forms.Label()
        Me.lbl_text_porezne_obveze = New System.Windows.Forms.Label()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelGrid.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.gbox_fiskalizacija.SuspendLayout()
        CType(Me.picbox_qr_code, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_napojnica.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance26.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance26
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn16.Header.VisiblePosition = 0
        UltraGridColumn16.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn16.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn16.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(72, 0)
        UltraGridColumn16.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn16.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn16.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn16.Width = 34
        UltraGridColumn17.Header.VisiblePosition = 1
        UltraGridColumn17.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn17.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn17.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(425, 0)
        UltraGridColumn17.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn17.RowLayoutColumnInfo.SpanX = 6
        UltraGridColumn17.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn17.Width = 71
        UltraGridColumn18.Header.VisiblePosition = 2
        UltraGridColumn18.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn18.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn18.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(55, 0)
        UltraGridColumn18.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn18.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn18.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn18.Width = 71
        UltraGridColumn21.Header.VisiblePosition = 3
        UltraGridColumn21.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn21.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn21.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(74, 0)
        UltraGridColumn21.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn21.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn21.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn21.Width = 92
        UltraGridColumn22.Header.VisiblePosition = 4
        UltraGridColumn22.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn22.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn22.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(85, 0)
        UltraGridColumn22.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn22.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn22.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn22.Width = 57
        UltraGridColumn23.Header.VisiblePosition = 5
        UltraGridColumn23.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn23.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn23.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(79, 0)
        UltraGridColumn23.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn23.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn23.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn23.Width = 71
        UltraGridColumn24.Header.VisiblePosition = 6
        UltraGridColumn24.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn24.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn24.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(79, 0)
        UltraGridColumn24.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn24.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn24.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn24.Width = 57
        UltraGridColumn25.Header.VisiblePosition = 7
        UltraGridColumn25.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn25.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn25.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(78, 0)
        UltraGridColumn25.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn25.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn25.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn25.Width = 71
        UltraGridColumn26.Header.VisiblePosition = 8
        UltraGridColumn26.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn26.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn26.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(78, 0)
        UltraGridColumn26.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn26.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn26.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn26.Width = 57
        UltraGridColumn27.Header.VisiblePosition = 9
        UltraGridColumn27.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn27.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn27.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(74, 0)
        UltraGridColumn27.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn27.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn27.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn27.Width = 57
        UltraGridColumn28.Header.VisiblePosition = 10
        UltraGridColumn28.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn28.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn28.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(85, 0)
        UltraGridColumn28.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn28.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn28.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn28.Width = 57
        UltraGridColumn29.Header.VisiblePosition = 11
        UltraGridColumn29.RowLayoutColumnInfo.OriginX = 18
        UltraGridColumn29.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn29.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(70, 0)
        UltraGridColumn29.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 42)
        UltraGridColumn29.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn29.RowLayoutColumnInfo.SpanY = 4
        UltraGridColumn29.Width = 57
        UltraGridColumn30.Header.VisiblePosition = 12
        UltraGridColumn30.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn30.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn30.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(448, 0)
        UltraGridColumn30.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn30.RowLayoutColumnInfo.SpanX = 8
        UltraGridColumn30.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn30.Width = 97
        UltraGridColumn31.Header.VisiblePosition = 13
        UltraGridColumn31.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn31.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn31.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn31.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24, UltraGridColumn25, UltraGridColumn26, UltraGridColumn27, UltraGridColumn28, UltraGridColumn29, UltraGridColumn30, UltraGridColumn31})
        UltraGridBand5.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.UltraGrid_Main.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance1
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance3.BackColor = System.Drawing.Color.Black
        ScrollBarLook5.Appearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook5
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(851, 266)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 676)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(939, 26)
        Me.lab_F_options.TabIndex = 34
        Me.lab_F_options.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena pod" & _
            "ataka"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_broj
        '
        Me.lbl_broj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_broj.AutoEllipsis = True
        Me.lbl_broj.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj.Location = New System.Drawing.Point(139, 5)
        Me.lbl_broj.Name = "lbl_broj"
        Me.lbl_broj.Size = New System.Drawing.Size(382, 30)
        Me.lbl_broj.TabIndex = 1
        Me.lbl_broj.Text = "x 20080702000012"
        Me.lbl_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat1.Location = New System.Drawing.Point(8, 6)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(130, 29)
        Me.lbl_stat1.TabIndex = 0
        Me.lbl_stat1.Text = "x Broj racuna:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat3.Location = New System.Drawing.Point(7, 36)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(96, 24)
        Me.lbl_stat3.TabIndex = 2
        Me.lbl_stat3.Text = "x Vrijeme:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_vrijeme
        '
        Me.lbl_vrijeme.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_vrijeme.AutoEllipsis = True
        Me.lbl_vrijeme.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_vrijeme.Location = New System.Drawing.Point(104, 36)
        Me.lbl_vrijeme.Name = "lbl_vrijeme"
        Me.lbl_vrijeme.Size = New System.Drawing.Size(228, 24)
        Me.lbl_vrijeme.TabIndex = 3
        Me.lbl_vrijeme.Text = "x 12.12.2009 12:56:45"
        Me.lbl_vrijeme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat2.Location = New System.Drawing.Point(7, 205)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(105, 24)
        Me.lbl_stat2.TabIndex = 17
        Me.lbl_stat2.Text = "x Konobar:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_konobar
        '
        Me.lbl_konobar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_konobar.AutoEllipsis = True
        Me.lbl_konobar.Location = New System.Drawing.Point(113, 205)
        Me.lbl_konobar.Name = "lbl_konobar"
        Me.lbl_konobar.Size = New System.Drawing.Size(220, 24)
        Me.lbl_konobar.TabIndex = 18
        Me.lbl_konobar.Text = "x Ivo Ivic"
        Me.lbl_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat9
        '
        Me.lbl_stat9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat9.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat9.Location = New System.Drawing.Point(610, 269)
        Me.lbl_stat9.Name = "lbl_stat9"
        Me.lbl_stat9.Size = New System.Drawing.Size(82, 44)
        Me.lbl_stat9.TabIndex = 6
        Me.lbl_stat9.Text = "x Iznos:"
        Me.lbl_stat9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_iznos
        '
        Me.lbl_iznos.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_iznos.AutoEllipsis = True
        Me.lbl_iznos.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_iznos.Location = New System.Drawing.Point(693, 269)
        Me.lbl_iznos.Name = "lbl_iznos"
        Me.lbl_iznos.Size = New System.Drawing.Size(242, 44)
        Me.lbl_iznos.TabIndex = 0
        Me.lbl_iznos.Text = "x 2.634.234,67"
        Me.lbl_iznos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV
        '
        Me.lbl_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.Location = New System.Drawing.Point(450, 269)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(159, 22)
        Me.lbl_PDV.TabIndex = 5
        Me.lbl_PDV.Text = "x 634.234,67"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat8
        '
        Me.lbl_stat8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat8.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat8.Location = New System.Drawing.Point(372, 269)
        Me.lbl_stat8.Name = "lbl_stat8"
        Me.lbl_stat8.Size = New System.Drawing.Size(77, 22)
        Me.lbl_stat8.TabIndex = 4
        Me.lbl_stat8.Text = "x PDV:"
        Me.lbl_stat8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_PNP
        '
        Me.lbl_PNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PNP.AutoEllipsis = True
        Me.lbl_PNP.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP.Location = New System.Drawing.Point(450, 292)
        Me.lbl_PNP.Name = "lbl_PNP"
        Me.lbl_PNP.Size = New System.Drawing.Size(159, 22)
        Me.lbl_PNP.TabIndex = 3
        Me.lbl_PNP.Text = "x 134.234,67"
        Me.lbl_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat7
        '
        Me.lbl_stat7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat7.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat7.Location = New System.Drawing.Point(372, 292)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(77, 22)
        Me.lbl_stat7.TabIndex = 2
        Me.lbl_stat7.Text = "x PNP:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat4
        '
        Me.lbl_stat4.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat4.Location = New System.Drawing.Point(8, 121)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(104, 26)
        Me.lbl_stat4.TabIndex = 9
        Me.lbl_stat4.Text = "x Placanje:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_placanje
        '
        Me.lbl_placanje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_placanje.AutoEllipsis = True
        Me.lbl_placanje.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_placanje.Location = New System.Drawing.Point(113, 121)
        Me.lbl_placanje.Name = "lbl_placanje"
        Me.lbl_placanje.Size = New System.Drawing.Size(219, 26)
        Me.lbl_placanje.TabIndex = 10
        Me.lbl_placanje.Text = "x Gotovinsko"
        Me.lbl_placanje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_popust
        '
        Me.lbl_popust.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_popust.AutoEllipsis = True
        Me.lbl_popust.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_popust.Location = New System.Drawing.Point(454, 183)
        Me.lbl_popust.Name = "lbl_popust"
        Me.lbl_popust.Size = New System.Drawing.Size(86, 18)
        Me.lbl_popust.TabIndex = 30
        Me.lbl_popust.Text = "x 12,00%"
        Me.lbl_popust.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat5
        '
        Me.lbl_stat5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat5.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat5.Location = New System.Drawing.Point(334, 183)
        Me.lbl_stat5.Name = "lbl_stat5"
        Me.lbl_stat5.Size = New System.Drawing.Size(119, 18)
        Me.lbl_stat5.TabIndex = 29
        Me.lbl_stat5.Text = "x Postotak popusta:"
        Me.lbl_stat5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_iznos_bez_popusta
        '
        Me.lbl_iznos_bez_popusta.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_iznos_bez_popusta.AutoEllipsis = True
        Me.lbl_iznos_bez_popusta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_iznos_bez_popusta.Location = New System.Drawing.Point(454, 202)
        Me.lbl_iznos_bez_popusta.Name = "lbl_iznos_bez_popusta"
        Me.lbl_iznos_bez_popusta.Size = New System.Drawing.Size(86, 18)
        Me.lbl_iznos_bez_popusta.TabIndex = 32
        Me.lbl_iznos_bez_popusta.Text = "x 134.234,67"
        Me.lbl_iznos_bez_popusta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat6
        '
        Me.lbl_stat6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat6.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat6.Location = New System.Drawing.Point(334, 202)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(119, 18)
        Me.lbl_stat6.TabIndex = 31
        Me.lbl_stat6.Text = "xIznos bez popusta:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat10
        '
        Me.lbl_stat10.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat10.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat10.Location = New System.Drawing.Point(8, 249)
        Me.lbl_stat10.Name = "lbl_stat10"
        Me.lbl_stat10.Size = New System.Drawing.Size(59, 18)
        Me.lbl_stat10.TabIndex = 21
        Me.lbl_stat10.Text = "x Tvrtka:"
        Me.lbl_stat10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat11
        '
        Me.lbl_stat11.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat11.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat11.Location = New System.Drawing.Point(8, 268)
        Me.lbl_stat11.Name = "lbl_stat11"
        Me.lbl_stat11.Size = New System.Drawing.Size(74, 18)
        Me.lbl_stat11.TabIndex = 23
        Me.lbl_stat11.Text = "x Narucitelj:"
        Me.lbl_stat11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tvrtka
        '
        Me.lbl_tvrtka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_tvrtka.AutoEllipsis = True
        Me.lbl_tvrtka.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_tvrtka.Location = New System.Drawing.Point(68, 249)
        Me.lbl_tvrtka.Name = "lbl_tvrtka"
        Me.lbl_tvrtka.Size = New System.Drawing.Size(264, 18)
        Me.lbl_tvrtka.TabIndex = 22
        Me.lbl_tvrtka.Text = "x Primjer d.o.o."
        Me.lbl_tvrtka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_narucitelj
        '
        Me.lbl_narucitelj.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_narucitelj.AutoEllipsis = True
        Me.lbl_narucitelj.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_narucitelj.Location = New System.Drawing.Point(83, 268)
        Me.lbl_narucitelj.Name = "lbl_narucitelj"
        Me.lbl_narucitelj.Size = New System.Drawing.Size(249, 18)
        Me.lbl_narucitelj.TabIndex = 24
        Me.lbl_narucitelj.Text = "x Pero Peric"
        Me.lbl_narucitelj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat13
        '
        Me.lbl_stat13.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat13.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat13.Location = New System.Drawing.Point(8, 230)
        Me.lbl_stat13.Name = "lbl_stat13"
        Me.lbl_stat13.Size = New System.Drawing.Size(49, 18)
        Me.lbl_stat13.TabIndex = 19
        Me.lbl_stat13.Text = "x Stol:"
        Me.lbl_stat13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stol
        '
        Me.lbl_stol.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stol.AutoEllipsis = True
        Me.lbl_stol.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_stol.Location = New System.Drawing.Point(58, 230)
        Me.lbl_stol.Name = "lbl_stol"
        Me.lbl_stol.Size = New System.Drawing.Size(274, 18)
        Me.lbl_stol.TabIndex = 20
        Me.lbl_stol.Text = "x Stol 2"
        Me.lbl_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat15
        '
        Me.lbl_stat15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat15.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat15.Location = New System.Drawing.Point(334, 221)
        Me.lbl_stat15.Name = "lbl_stat15"
        Me.lbl_stat15.Size = New System.Drawing.Size(80, 18)
        Me.lbl_stat15.TabIndex = 26
        Me.lbl_stat15.Text = "xNapomena:"
        Me.lbl_stat15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_napomena
        '
        Me.lbl_napomena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_napomena.AutoEllipsis = True
        Me.lbl_napomena.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_napomena.Location = New System.Drawing.Point(334, 240)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.lbl_napomena.Size = New System.Drawing.Size(206, 36)
        Me.lbl_napomena.TabIndex = 28
        Me.lbl_napomena.Text = "x 123456789012 3456789012345678901234567890"
        '
        'lbl_kasa
        '
        Me.lbl_kasa.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_kasa.AutoEllipsis = True
        Me.lbl_kasa.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kasa.Location = New System.Drawing.Point(400, 164)
        Me.lbl_kasa.Name = "lbl_kasa"
        Me.lbl_kasa.Size = New System.Drawing.Size(140, 18)
        Me.lbl_kasa.TabIndex = 27
        Me.lbl_kasa.Text = "x Naziv kase"
        Me.lbl_kasa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat16
        '
        Me.lbl_stat16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat16.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat16.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat16.Location = New System.Drawing.Point(336, 164)
        Me.lbl_stat16.Name = "lbl_stat16"
        Me.lbl_stat16.Size = New System.Drawing.Size(63, 18)
        Me.lbl_stat16.TabIndex = 25
        Me.lbl_stat16.Text = "xKasa:"
        Me.lbl_stat16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Me.UltraButton_Tisak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance16
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(362, 625)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance27
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(280, 72)
        Me.UltraButton_Tisak.TabIndex = 35
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance28.FontData.BoldAsString = "True"
        Appearance28.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance28.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance28.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance28
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(650, 625)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance29
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(280, 72)
        Me.UltraButton_Cancel.TabIndex = 36
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Me.UltraButton_page_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance30.ForeColor = System.Drawing.Color.Gray
        Appearance30.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance30.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance30.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance30
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(7, 0)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance18
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(70, 43)
        Me.UltraButton_page_up.TabIndex = 1
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Me.UltraButton_page_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance19
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(7, 148)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance20
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(70, 43)
        Me.UltraButton_page_down.TabIndex = 4
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance21
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(7, 97)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance22
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(70, 43)
        Me.UltraButton_down.TabIndex = 3
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.ForeColor = System.Drawing.Color.Gray
        Appearance24.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance24.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance24.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance24
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(7, 48)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance23
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(70, 43)
        Me.UltraButton_up.TabIndex = 2
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.Panel1)
        Me.PanelMain.Location = New System.Drawing.Point(0, 307)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(939, 368)
        Me.PanelMain.TabIndex = 29
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.lbl_text_porezne_obveze)
        Me.Panel1.Controls.Add(Me.lbl_PNP)
        Me.Panel1.Controls.Add(Me.lbl_stat7)
        Me.Panel1.Controls.Add(Me.lbl_PDV)
        Me.Panel1.Controls.Add(Me.lbl_stat8)
        Me.Panel1.Controls.Add(Me.lbl_stat9)
        Me.Panel1.Controls.Add(Me.lbl_iznos)
        Me.Panel1.Controls.Add(Me.PanelGrid)
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(938, 352)
        Me.Panel1.TabIndex = 0
        '
        'PanelGrid
        '
        Me.PanelGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelGrid.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Location = New System.Drawing.Point(0, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(938, 268)
        Me.PanelGrid.TabIndex = 1
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(852, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(85, 266)
        Me.Panel_Buttons_UpDown.TabIndex = 6
        '
        'Barcode_RacunNr
        '
        Me.Barcode_RacunNr.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Barcode_RacunNr.BackColor = System.Drawing.Color.White
        Me.Barcode_RacunNr.BarcodeHeightInch = New Decimal(New Integer() {281, 0, 0, 196608})
        Me.Barcode_RacunNr.BarcodeHeightMilli = New Decimal(New Integer() {7144, 0, 0, 196608})
        Me.Barcode_RacunNr.BarcodeWidthInch = New Decimal(New Integer() {906, 0, 0, 196608})
        Me.Barcode_RacunNr.BarcodeWidthMilli = New Decimal(New Integer() {23019, 0, 0, 196608})
        Me.Barcode_RacunNr.BarRatio = 3.0R
        Me.Barcode_RacunNr.BoundaryZoneX = 100
        Me.Barcode_RacunNr.BoundaryZoneXInch = New Decimal(New Integer() {69, 0, 0, 196608})
        Me.Barcode_RacunNr.BoundaryZoneXMilli = New Decimal(New Integer() {1764, 0, 0, 196608})
        Me.Barcode_RacunNr.BoundaryZoneY = 50
        Me.Barcode_RacunNr.BoundaryZoneYInch = New Decimal(New Integer() {35, 0, 0, 196608})
        Me.Barcode_RacunNr.BoundaryZoneYMilli = New Decimal(New Integer() {882, 0, 0, 196608})
        Me.Barcode_RacunNr.DisplayText = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeDisplayText.Yes
        Me.Barcode_RacunNr.Enabled = False
        Me.Barcode_RacunNr.ForeColor = System.Drawing.Color.Black
        Me.Barcode_RacunNr.Location = New System.Drawing.Point(455, 45)
        Me.Barcode_RacunNr.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Barcode_RacunNr.Name = "Barcode_RacunNr"
        Me.Barcode_RacunNr.NarrowBarWidthInch = New Decimal(New Integer() {14, 0, 0, 196608})
        Me.Barcode_RacunNr.NarrowBarWidthMilli = New Decimal(New Integer() {353, 0, 0, 196608})
        Me.Barcode_RacunNr.PreviousRotation = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeRotation.No
        Me.Barcode_RacunNr.Size = New System.Drawing.Size(87, 27)
        Me.Barcode_RacunNr.TabIndex = 4
        Me.Barcode_RacunNr.TextDistanceInch = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Barcode_RacunNr.TextDistanceMilli = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Barcode_RacunNr.TextFilter = Nothing
        '
        'lbl_fisk_uuid
        '
        Me.lbl_fisk_uuid.AutoEllipsis = True
        Me.lbl_fisk_uuid.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_fisk_uuid.Location = New System.Drawing.Point(95, 112)
        Me.lbl_fisk_uuid.Name = "lbl_fisk_uuid"
        Me.lbl_fisk_uuid.Size = New System.Drawing.Size(285, 14)
        Me.lbl_fisk_uuid.TabIndex = 13
        Me.lbl_fisk_uuid.Text = "x f81d4fae-7dec-11d0-a765-00a0c91e6bf6"
        Me.lbl_fisk_uuid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat23
        '
        Me.lbl_stat23.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat23.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat23.Location = New System.Drawing.Point(8, 112)
        Me.lbl_stat23.Name = "lbl_stat23"
        Me.lbl_stat23.Size = New System.Drawing.Size(86, 14)
        Me.lbl_stat23.TabIndex = 12
        Me.lbl_stat23.Text = "x UUID:"
        Me.lbl_stat23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk_vrijeme_slanja
        '
        Me.lbl_fisk_vrijeme_slanja.AutoEllipsis = True
        Me.lbl_fisk_vrijeme_slanja.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_fisk_vrijeme_slanja.Location = New System.Drawing.Point(144, 18)
        Me.lbl_fisk_vrijeme_slanja.Name = "lbl_fisk_vrijeme_slanja"
        Me.lbl_fisk_vrijeme_slanja.Size = New System.Drawing.Size(126, 18)
        Me.lbl_fisk_vrijeme_slanja.TabIndex = 1
        Me.lbl_fisk_vrijeme_slanja.Text = "x 12.12.2012 13:34:56"
        Me.lbl_fisk_vrijeme_slanja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat17
        '
        Me.lbl_stat17.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat17.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat17.Location = New System.Drawing.Point(8, 18)
        Me.lbl_stat17.Name = "lbl_stat17"
        Me.lbl_stat17.Size = New System.Drawing.Size(135, 18)
        Me.lbl_stat17.TabIndex = 0
        Me.lbl_stat17.Text = "x Vrijeme slanja:"
        Me.lbl_stat17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk_vrijeme_obrade
        '
        Me.lbl_fisk_vrijeme_obrade.AutoEllipsis = True
        Me.lbl_fisk_vrijeme_obrade.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_fisk_vrijeme_obrade.Location = New System.Drawing.Point(144, 37)
        Me.lbl_fisk_vrijeme_obrade.Name = "lbl_fisk_vrijeme_obrade"
        Me.lbl_fisk_vrijeme_obrade.Size = New System.Drawing.Size(126, 14)
        Me.lbl_fisk_vrijeme_obrade.TabIndex = 3
        Me.lbl_fisk_vrijeme_obrade.Text = "x 12.12.2012 13:34:56"
        Me.lbl_fisk_vrijeme_obrade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat18
        '
        Me.lbl_stat18.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat18.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat18.Location = New System.Drawing.Point(8, 37)
        Me.lbl_stat18.Name = "lbl_stat18"
        Me.lbl_stat18.Size = New System.Drawing.Size(135, 14)
        Me.lbl_stat18.TabIndex = 2
        Me.lbl_stat18.Text = "x Vrijeme obrade:"
        Me.lbl_stat18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk_jir
        '
        Me.lbl_fisk_jir.AutoEllipsis = True
        Me.lbl_fisk_jir.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_fisk_jir.Location = New System.Drawing.Point(95, 142)
        Me.lbl_fisk_jir.Name = "lbl_fisk_jir"
        Me.lbl_fisk_jir.Size = New System.Drawing.Size(285, 14)
        Me.lbl_fisk_jir.TabIndex = 17
        Me.lbl_fisk_jir.Text = "x f81d4fae-7dec-11d0-a765-00a0c91e6bf6"
        Me.lbl_fisk_jir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat25
        '
        Me.lbl_stat25.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat25.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat25.Location = New System.Drawing.Point(8, 142)
        Me.lbl_stat25.Name = "lbl_stat25"
        Me.lbl_stat25.Size = New System.Drawing.Size(86, 14)
        Me.lbl_stat25.TabIndex = 16
        Me.lbl_stat25.Text = "x JIR:"
        Me.lbl_stat25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_paragon_broj
        '
        Me.lbl_paragon_broj.AutoEllipsis = True
        Me.lbl_paragon_broj.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_paragon_broj.Location = New System.Drawing.Point(144, 82)
        Me.lbl_paragon_broj.Name = "lbl_paragon_broj"
        Me.lbl_paragon_broj.Size = New System.Drawing.Size(236, 14)
        Me.lbl_paragon_broj.TabIndex = 9
        Me.lbl_paragon_broj.Text = "x 12345678/4567/44566"
        Me.lbl_paragon_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat21
        '
        Me.lbl_stat21.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat21.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat21.Location = New System.Drawing.Point(8, 82)
        Me.lbl_stat21.Name = "lbl_stat21"
        Me.lbl_stat21.Size = New System.Drawing.Size(135, 14)
        Me.lbl_stat21.TabIndex = 8
        Me.lbl_stat21.Text = "x Br. paragon racuna:"
        Me.lbl_stat21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk_poslovnica
        '
        Me.lbl_fisk_poslovnica.AutoEllipsis = True
        Me.lbl_fisk_poslovnica.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_fisk_poslovnica.Location = New System.Drawing.Point(144, 52)
        Me.lbl_fisk_poslovnica.Name = "lbl_fisk_poslovnica"
        Me.lbl_fisk_poslovnica.Size = New System.Drawing.Size(126, 14)
        Me.lbl_fisk_poslovnica.TabIndex = 5
        Me.lbl_fisk_poslovnica.Text = "x Poslovnica 1"
        Me.lbl_fisk_poslovnica.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat19
        '
        Me.lbl_stat19.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat19.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat19.Location = New System.Drawing.Point(8, 52)
        Me.lbl_stat19.Name = "lbl_stat19"
        Me.lbl_stat19.Size = New System.Drawing.Size(135, 14)
        Me.lbl_stat19.TabIndex = 4
        Me.lbl_stat19.Text = "x Ozn. posl. prostora:"
        Me.lbl_stat19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk_prod_mjesto
        '
        Me.lbl_fisk_prod_mjesto.AutoEllipsis = True
        Me.lbl_fisk_prod_mjesto.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_fisk_prod_mjesto.Location = New System.Drawing.Point(144, 67)
        Me.lbl_fisk_prod_mjesto.Name = "lbl_fisk_prod_mjesto"
        Me.lbl_fisk_prod_mjesto.Size = New System.Drawing.Size(126, 14)
        Me.lbl_fisk_prod_mjesto.TabIndex = 7
        Me.lbl_fisk_prod_mjesto.Text = "x Kasa 12"
        Me.lbl_fisk_prod_mjesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat20
        '
        Me.lbl_stat20.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat20.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat20.Location = New System.Drawing.Point(8, 67)
        Me.lbl_stat20.Name = "lbl_stat20"
        Me.lbl_stat20.Size = New System.Drawing.Size(135, 14)
        Me.lbl_stat20.TabIndex = 6
        Me.lbl_stat20.Text = "x Ozn. nap. uredaja:"
        Me.lbl_stat20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk_zast_kod
        '
        Me.lbl_fisk_zast_kod.AutoEllipsis = True
        Me.lbl_fisk_zast_kod.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_fisk_zast_kod.Location = New System.Drawing.Point(95, 127)
        Me.lbl_fisk_zast_kod.Name = "lbl_fisk_zast_kod"
        Me.lbl_fisk_zast_kod.Size = New System.Drawing.Size(285, 14)
        Me.lbl_fisk_zast_kod.TabIndex = 15
        Me.lbl_fisk_zast_kod.Text = "x e4d909c290d0fb1ca068ffaddf22cbd0"
        Me.lbl_fisk_zast_kod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat24
        '
        Me.lbl_stat24.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat24.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat24.Location = New System.Drawing.Point(8, 127)
        Me.lbl_stat24.Name = "lbl_stat24"
        Me.lbl_stat24.Size = New System.Drawing.Size(86, 14)
        Me.lbl_stat24.TabIndex = 14
        Me.lbl_stat24.Text = "x Zastitni kod:"
        Me.lbl_stat24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk_stornirani_racun
        '
        Me.lbl_fisk_stornirani_racun.AutoEllipsis = True
        Me.lbl_fisk_stornirani_racun.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_fisk_stornirani_racun.Location = New System.Drawing.Point(341, 18)
        Me.lbl_fisk_stornirani_racun.Name = "lbl_fisk_stornirani_racun"
        Me.lbl_fisk_stornirani_racun.Size = New System.Drawing.Size(39, 18)
        Me.lbl_fisk_stornirani_racun.TabIndex = 19
        Me.lbl_fisk_stornirani_racun.Text = "x S"
        Me.lbl_fisk_stornirani_racun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat26
        '
        Me.lbl_stat26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat26.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat26.Location = New System.Drawing.Point(271, 18)
        Me.lbl_stat26.Name = "lbl_stat26"
        Me.lbl_stat26.Size = New System.Drawing.Size(69, 18)
        Me.lbl_stat26.TabIndex = 18
        Me.lbl_stat26.Text = "x Storno:"
        Me.lbl_stat26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk_naknadna_dostava
        '
        Me.lbl_fisk_naknadna_dostava.AutoEllipsis = True
        Me.lbl_fisk_naknadna_dostava.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_fisk_naknadna_dostava.Location = New System.Drawing.Point(341, 56)
        Me.lbl_fisk_naknadna_dostava.Name = "lbl_fisk_naknadna_dostava"
        Me.lbl_fisk_naknadna_dostava.Size = New System.Drawing.Size(39, 18)
        Me.lbl_fisk_naknadna_dostava.TabIndex = 23
        Me.lbl_fisk_naknadna_dostava.Text = "x DA"
        Me.lbl_fisk_naknadna_dostava.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat28
        '
        Me.lbl_stat28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat28.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat28.Location = New System.Drawing.Point(271, 56)
        Me.lbl_stat28.Name = "lbl_stat28"
        Me.lbl_stat28.Size = New System.Drawing.Size(69, 18)
        Me.lbl_stat28.TabIndex = 22
        Me.lbl_stat28.Text = "x Nak. dost:"
        Me.lbl_stat28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk_np
        '
        Me.lbl_fisk_np.AutoEllipsis = True
        Me.lbl_fisk_np.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_fisk_np.Location = New System.Drawing.Point(341, 37)
        Me.lbl_fisk_np.Name = "lbl_fisk_np"
        Me.lbl_fisk_np.Size = New System.Drawing.Size(39, 18)
        Me.lbl_fisk_np.TabIndex = 21
        Me.lbl_fisk_np.Text = "x T"
        Me.lbl_fisk_np.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat27
        '
        Me.lbl_stat27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat27.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat27.Location = New System.Drawing.Point(271, 37)
        Me.lbl_stat27.Name = "lbl_stat27"
        Me.lbl_stat27.Size = New System.Drawing.Size(69, 18)
        Me.lbl_stat27.TabIndex = 20
        Me.lbl_stat27.Text = "x Placanje:"
        Me.lbl_stat27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk_racun_poveznica
        '
        Me.lbl_fisk_racun_poveznica.AutoEllipsis = True
        Me.lbl_fisk_racun_poveznica.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_fisk_racun_poveznica.Location = New System.Drawing.Point(144, 97)
        Me.lbl_fisk_racun_poveznica.Name = "lbl_fisk_racun_poveznica"
        Me.lbl_fisk_racun_poveznica.Size = New System.Drawing.Size(236, 14)
        Me.lbl_fisk_racun_poveznica.TabIndex = 11
        Me.lbl_fisk_racun_poveznica.Text = "x 2345678/Posl1/Kasa23"
        Me.lbl_fisk_racun_poveznica.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat22
        '
        Me.lbl_stat22.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat22.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat22.Location = New System.Drawing.Point(8, 97)
        Me.lbl_stat22.Name = "lbl_stat22"
        Me.lbl_stat22.Size = New System.Drawing.Size(135, 14)
        Me.lbl_stat22.TabIndex = 10
        Me.lbl_stat22.Text = "x Racun poveznica:"
        Me.lbl_stat22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbox_fiskalizacija
        '
        Me.gbox_fiskalizacija.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk2_posrednik)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk2_id)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat45)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat44)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_racun_poveznica)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat22)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat17)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_vrijeme_slanja)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_paragon_broj)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_naknadna_dostava)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat21)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat28)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_np)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat18)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat27)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_vrijeme_obrade)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_stornirani_racun)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat19)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat26)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_poslovnica)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat20)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_prod_mjesto)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_zast_kod)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat24)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_jir)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat25)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_fisk_uuid)
        Me.gbox_fiskalizacija.Controls.Add(Me.lbl_stat23)
        Me.gbox_fiskalizacija.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbox_fiskalizacija.Location = New System.Drawing.Point(546, 0)
        Me.gbox_fiskalizacija.Name = "gbox_fiskalizacija"
        Me.gbox_fiskalizacija.Size = New System.Drawing.Size(385, 194)
        Me.gbox_fiskalizacija.TabIndex = 33
        Me.gbox_fiskalizacija.TabStop = False
        Me.gbox_fiskalizacija.Text = "x Fiskalizacija"
        '
        'lbl_fisk2_posrednik
        '
        Me.lbl_fisk2_posrednik.AutoEllipsis = True
        Me.lbl_fisk2_posrednik.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_fisk2_posrednik.Location = New System.Drawing.Point(144, 174)
        Me.lbl_fisk2_posrednik.Name = "lbl_fisk2_posrednik"
        Me.lbl_fisk2_posrednik.Size = New System.Drawing.Size(237, 16)
        Me.lbl_fisk2_posrednik.TabIndex = 31
        Me.lbl_fisk2_posrednik.Text = "x 12345678/4567/44566"
        Me.lbl_fisk2_posrednik.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fisk2_id
        '
        Me.lbl_fisk2_id.AutoEllipsis = True
        Me.lbl_fisk2_id.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_fisk2_id.Location = New System.Drawing.Point(144, 157)
        Me.lbl_fisk2_id.Name = "lbl_fisk2_id"
        Me.lbl_fisk2_id.Size = New System.Drawing.Size(237, 16)
        Me.lbl_fisk2_id.TabIndex = 30
        Me.lbl_fisk2_id.Text = "x 12345678/4567/44566"
        Me.lbl_fisk2_id.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat45
        '
        Me.lbl_stat45.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat45.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat45.Location = New System.Drawing.Point(8, 174)
        Me.lbl_stat45.Name = "lbl_stat45"
        Me.lbl_stat45.Size = New System.Drawing.Size(135, 16)
        Me.lbl_stat45.TabIndex = 29
        Me.lbl_stat45.Text = "x E-Racun posrednik:"
        Me.lbl_stat45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat44
        '
        Me.lbl_stat44.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat44.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat44.Location = New System.Drawing.Point(8, 157)
        Me.lbl_stat44.Name = "lbl_stat44"
        Me.lbl_stat44.Size = New System.Drawing.Size(135, 16)
        Me.lbl_stat44.TabIndex = 28
        Me.lbl_stat44.Text = "x E-Racun identifikator:"
        Me.lbl_stat44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat29
        '
        Me.lbl_stat29.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat29.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat29.Location = New System.Drawing.Point(8, 148)
        Me.lbl_stat29.Name = "lbl_stat29"
        Me.lbl_stat29.Size = New System.Drawing.Size(80, 18)
        Me.lbl_stat29.TabIndex = 11
        Me.lbl_stat29.Text = "x Plaćanje 1:"
        Me.lbl_stat29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_placanje_1
        '
        Me.lbl_placanje_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_placanje_1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_placanje_1.ForeColor = System.Drawing.Color.White
        Me.lbl_placanje_1.Location = New System.Drawing.Point(89, 148)
        Me.lbl_placanje_1.Name = "lbl_placanje_1"
        Me.lbl_placanje_1.Size = New System.Drawing.Size(243, 18)
        Me.lbl_placanje_1.TabIndex = 12
        Me.lbl_placanje_1.Text = "x Novcanice : 345,56"
        Me.lbl_placanje_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_placanje_2
        '
        Me.lbl_placanje_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_placanje_2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_placanje_2.ForeColor = System.Drawing.Color.White
        Me.lbl_placanje_2.Location = New System.Drawing.Point(89, 167)
        Me.lbl_placanje_2.Name = "lbl_placanje_2"
        Me.lbl_placanje_2.Size = New System.Drawing.Size(243, 18)
        Me.lbl_placanje_2.TabIndex = 14
        Me.lbl_placanje_2.Text = "x Kartice (American) : 1.674,78"
        Me.lbl_placanje_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat30
        '
        Me.lbl_stat30.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat30.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat30.Location = New System.Drawing.Point(8, 167)
        Me.lbl_stat30.Name = "lbl_stat30"
        Me.lbl_stat30.Size = New System.Drawing.Size(80, 18)
        Me.lbl_stat30.TabIndex = 13
        Me.lbl_stat30.Text = "x Plaćanje 2:"
        Me.lbl_stat30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_placanje_3
        '
        Me.lbl_placanje_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_placanje_3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_placanje_3.ForeColor = System.Drawing.Color.White
        Me.lbl_placanje_3.Location = New System.Drawing.Point(89, 186)
        Me.lbl_placanje_3.Name = "lbl_placanje_3"
        Me.lbl_placanje_3.Size = New System.Drawing.Size(243, 18)
        Me.lbl_placanje_3.TabIndex = 16
        Me.lbl_placanje_3.Text = "x Transakcijski racun : 456,78"
        Me.lbl_placanje_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat31
        '
        Me.lbl_stat31.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat31.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat31.Location = New System.Drawing.Point(8, 186)
        Me.lbl_stat31.Name = "lbl_stat31"
        Me.lbl_stat31.Size = New System.Drawing.Size(80, 18)
        Me.lbl_stat31.TabIndex = 15
        Me.lbl_stat31.Text = "x Plaćanje 3:"
        Me.lbl_stat31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picbox_qr_code
        '
        Me.picbox_qr_code.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picbox_qr_code.Location = New System.Drawing.Point(335, 45)
        Me.picbox_qr_code.Name = "picbox_qr_code"
        Me.picbox_qr_code.Size = New System.Drawing.Size(116, 116)
        Me.picbox_qr_code.TabIndex = 33
        Me.picbox_qr_code.TabStop = False
        '
        'lbl_nadnevak
        '
        Me.lbl_nadnevak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_nadnevak.AutoEllipsis = True
        Me.lbl_nadnevak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_nadnevak.Location = New System.Drawing.Point(93, 61)
        Me.lbl_nadnevak.Name = "lbl_nadnevak"
        Me.lbl_nadnevak.Size = New System.Drawing.Size(239, 18)
        Me.lbl_nadnevak.TabIndex = 6
        Me.lbl_nadnevak.Text = "x x 12.12.2009"
        Me.lbl_nadnevak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat33
        '
        Me.lbl_stat33.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat33.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat33.Location = New System.Drawing.Point(8, 61)
        Me.lbl_stat33.Name = "lbl_stat33"
        Me.lbl_stat33.Size = New System.Drawing.Size(84, 18)
        Me.lbl_stat33.TabIndex = 5
        Me.lbl_stat33.Text = "x Nadnevak:"
        Me.lbl_stat33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nadnevak_dospijeca
        '
        Me.lbl_nadnevak_dospijeca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_nadnevak_dospijeca.AutoEllipsis = True
        Me.lbl_nadnevak_dospijeca.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_nadnevak_dospijeca.Location = New System.Drawing.Point(139, 80)
        Me.lbl_nadnevak_dospijeca.Name = "lbl_nadnevak_dospijeca"
        Me.lbl_nadnevak_dospijeca.Size = New System.Drawing.Size(193, 18)
        Me.lbl_nadnevak_dospijeca.TabIndex = 8
        Me.lbl_nadnevak_dospijeca.Text = "x x 12.12.2009"
        Me.lbl_nadnevak_dospijeca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat34
        '
        Me.lbl_stat34.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat34.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat34.Location = New System.Drawing.Point(8, 80)
        Me.lbl_stat34.Name = "lbl_stat34"
        Me.lbl_stat34.Size = New System.Drawing.Size(130, 18)
        Me.lbl_stat34.TabIndex = 7
        Me.lbl_stat34.Text = "x Nadnevak dospijeca:"
        Me.lbl_stat34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbox_napojnica
        '
        Me.gbox_napojnica.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbox_napojnica.Controls.Add(Me.lbl_nap_fisk_fiskalizirano)
        Me.gbox_napojnica.Controls.Add(Me.lbl_stat42)
        Me.gbox_napojnica.Controls.Add(Me.lbl_stat38)
        Me.gbox_napojnica.Controls.Add(Me.lbl_nap_fisk_placanje_napojnice)
        Me.gbox_napojnica.Controls.Add(Me.lbl_stat39)
        Me.gbox_napojnica.Controls.Add(Me.lbl_nap_fisk_iznos_napojnice)
        Me.gbox_napojnica.Controls.Add(Me.lbl_stat35)
        Me.gbox_napojnica.Controls.Add(Me.lbl_nap_fisk_vrijeme_slanja)
        Me.gbox_napojnica.Controls.Add(Me.lbl_nap_fisk_naknadna_dostava)
        Me.gbox_napojnica.Controls.Add(Me.lbl_stat40)
        Me.gbox_napojnica.Controls.Add(Me.lbl_nap_fisk_np)
        Me.gbox_napojnica.Controls.Add(Me.lbl_stat36)
        Me.gbox_napojnica.Controls.Add(Me.lbl_stat41)
        Me.gbox_napojnica.Controls.Add(Me.lbl_nap_fisk_vrijeme_obrade)
        Me.gbox_napojnica.Controls.Add(Me.lbl_nap_fisk_uuid)
        Me.gbox_napojnica.Controls.Add(Me.lbl_stat37)
        Me.gbox_napojnica.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbox_napojnica.Location = New System.Drawing.Point(546, 195)
        Me.gbox_napojnica.Name = "gbox_napojnica"
        Me.gbox_napojnica.Size = New System.Drawing.Size(385, 109)
        Me.gbox_napojnica.TabIndex = 37
        Me.gbox_napojnica.TabStop = False
        Me.gbox_napojnica.Text = "x Napojnica"
        '
        'lbl_nap_fisk_fiskalizirano
        '
        Me.lbl_nap_fisk_fiskalizirano.AutoEllipsis = True
        Me.lbl_nap_fisk_fiskalizirano.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_fisk_fiskalizirano.Location = New System.Drawing.Point(337, 82)
        Me.lbl_nap_fisk_fiskalizirano.Name = "lbl_nap_fisk_fiskalizirano"
        Me.lbl_nap_fisk_fiskalizirano.Size = New System.Drawing.Size(39, 18)
        Me.lbl_nap_fisk_fiskalizirano.TabIndex = 29
        Me.lbl_nap_fisk_fiskalizirano.Text = "x DA"
        Me.lbl_nap_fisk_fiskalizirano.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat42
        '
        Me.lbl_stat42.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat42.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat42.Location = New System.Drawing.Point(254, 82)
        Me.lbl_stat42.Name = "lbl_stat42"
        Me.lbl_stat42.Size = New System.Drawing.Size(82, 18)
        Me.lbl_stat42.TabIndex = 28
        Me.lbl_stat42.Text = "x Fiskalizirano:"
        Me.lbl_stat42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat38
        '
        Me.lbl_stat38.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat38.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat38.Location = New System.Drawing.Point(8, 63)
        Me.lbl_stat38.Name = "lbl_stat38"
        Me.lbl_stat38.Size = New System.Drawing.Size(110, 18)
        Me.lbl_stat38.TabIndex = 26
        Me.lbl_stat38.Text = "x Placanje napojnice:"
        Me.lbl_stat38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nap_fisk_placanje_napojnice
        '
        Me.lbl_nap_fisk_placanje_napojnice.AutoEllipsis = True
        Me.lbl_nap_fisk_placanje_napojnice.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_fisk_placanje_napojnice.Location = New System.Drawing.Point(119, 63)
        Me.lbl_nap_fisk_placanje_napojnice.Name = "lbl_nap_fisk_placanje_napojnice"
        Me.lbl_nap_fisk_placanje_napojnice.Size = New System.Drawing.Size(148, 18)
        Me.lbl_nap_fisk_placanje_napojnice.TabIndex = 27
        Me.lbl_nap_fisk_placanje_napojnice.Text = "x GOTOVINA"
        Me.lbl_nap_fisk_placanje_napojnice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat39
        '
        Me.lbl_stat39.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat39.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat39.Location = New System.Drawing.Point(8, 82)
        Me.lbl_stat39.Name = "lbl_stat39"
        Me.lbl_stat39.Size = New System.Drawing.Size(110, 22)
        Me.lbl_stat39.TabIndex = 24
        Me.lbl_stat39.Text = "x Iznos napojnice:"
        Me.lbl_stat39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nap_fisk_iznos_napojnice
        '
        Me.lbl_nap_fisk_iznos_napojnice.AutoEllipsis = True
        Me.lbl_nap_fisk_iznos_napojnice.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_fisk_iznos_napojnice.Location = New System.Drawing.Point(119, 82)
        Me.lbl_nap_fisk_iznos_napojnice.Name = "lbl_nap_fisk_iznos_napojnice"
        Me.lbl_nap_fisk_iznos_napojnice.Size = New System.Drawing.Size(134, 22)
        Me.lbl_nap_fisk_iznos_napojnice.TabIndex = 25
        Me.lbl_nap_fisk_iznos_napojnice.Text = "x 12,56"
        Me.lbl_nap_fisk_iznos_napojnice.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat35
        '
        Me.lbl_stat35.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat35.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat35.Location = New System.Drawing.Point(8, 18)
        Me.lbl_stat35.Name = "lbl_stat35"
        Me.lbl_stat35.Size = New System.Drawing.Size(95, 14)
        Me.lbl_stat35.TabIndex = 0
        Me.lbl_stat35.Text = "x Vrijeme slanja:"
        Me.lbl_stat35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nap_fisk_vrijeme_slanja
        '
        Me.lbl_nap_fisk_vrijeme_slanja.AutoEllipsis = True
        Me.lbl_nap_fisk_vrijeme_slanja.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_fisk_vrijeme_slanja.Location = New System.Drawing.Point(104, 18)
        Me.lbl_nap_fisk_vrijeme_slanja.Name = "lbl_nap_fisk_vrijeme_slanja"
        Me.lbl_nap_fisk_vrijeme_slanja.Size = New System.Drawing.Size(133, 14)
        Me.lbl_nap_fisk_vrijeme_slanja.TabIndex = 1
        Me.lbl_nap_fisk_vrijeme_slanja.Text = "x 12.12.2012 13:34:56"
        Me.lbl_nap_fisk_vrijeme_slanja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nap_fisk_naknadna_dostava
        '
        Me.lbl_nap_fisk_naknadna_dostava.AutoEllipsis = True
        Me.lbl_nap_fisk_naknadna_dostava.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_fisk_naknadna_dostava.Location = New System.Drawing.Point(337, 18)
        Me.lbl_nap_fisk_naknadna_dostava.Name = "lbl_nap_fisk_naknadna_dostava"
        Me.lbl_nap_fisk_naknadna_dostava.Size = New System.Drawing.Size(39, 18)
        Me.lbl_nap_fisk_naknadna_dostava.TabIndex = 23
        Me.lbl_nap_fisk_naknadna_dostava.Text = "x DA"
        Me.lbl_nap_fisk_naknadna_dostava.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat40
        '
        Me.lbl_stat40.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat40.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat40.Location = New System.Drawing.Point(267, 18)
        Me.lbl_stat40.Name = "lbl_stat40"
        Me.lbl_stat40.Size = New System.Drawing.Size(69, 18)
        Me.lbl_stat40.TabIndex = 22
        Me.lbl_stat40.Text = "x Nak. dost:"
        Me.lbl_stat40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nap_fisk_np
        '
        Me.lbl_nap_fisk_np.AutoEllipsis = True
        Me.lbl_nap_fisk_np.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_fisk_np.Location = New System.Drawing.Point(337, 63)
        Me.lbl_nap_fisk_np.Name = "lbl_nap_fisk_np"
        Me.lbl_nap_fisk_np.Size = New System.Drawing.Size(39, 18)
        Me.lbl_nap_fisk_np.TabIndex = 21
        Me.lbl_nap_fisk_np.Text = "x T"
        Me.lbl_nap_fisk_np.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat36
        '
        Me.lbl_stat36.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat36.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat36.Location = New System.Drawing.Point(8, 33)
        Me.lbl_stat36.Name = "lbl_stat36"
        Me.lbl_stat36.Size = New System.Drawing.Size(95, 14)
        Me.lbl_stat36.TabIndex = 2
        Me.lbl_stat36.Text = "x Vrijeme obrade:"
        Me.lbl_stat36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat41
        '
        Me.lbl_stat41.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat41.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat41.Location = New System.Drawing.Point(269, 63)
        Me.lbl_stat41.Name = "lbl_stat41"
        Me.lbl_stat41.Size = New System.Drawing.Size(67, 18)
        Me.lbl_stat41.TabIndex = 20
        Me.lbl_stat41.Text = "x Placanje:"
        Me.lbl_stat41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nap_fisk_vrijeme_obrade
        '
        Me.lbl_nap_fisk_vrijeme_obrade.AutoEllipsis = True
        Me.lbl_nap_fisk_vrijeme_obrade.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_fisk_vrijeme_obrade.Location = New System.Drawing.Point(104, 33)
        Me.lbl_nap_fisk_vrijeme_obrade.Name = "lbl_nap_fisk_vrijeme_obrade"
        Me.lbl_nap_fisk_vrijeme_obrade.Size = New System.Drawing.Size(133, 14)
        Me.lbl_nap_fisk_vrijeme_obrade.TabIndex = 3
        Me.lbl_nap_fisk_vrijeme_obrade.Text = "x 12.12.2012 13:34:56"
        Me.lbl_nap_fisk_vrijeme_obrade.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nap_fisk_uuid
        '
        Me.lbl_nap_fisk_uuid.AutoEllipsis = True
        Me.lbl_nap_fisk_uuid.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nap_fisk_uuid.Location = New System.Drawing.Point(61, 48)
        Me.lbl_nap_fisk_uuid.Name = "lbl_nap_fisk_uuid"
        Me.lbl_nap_fisk_uuid.Size = New System.Drawing.Size(285, 14)
        Me.lbl_nap_fisk_uuid.TabIndex = 13
        Me.lbl_nap_fisk_uuid.Text = "x f81d4fae-7dec-11d0-a765-00a0c91e6bf6"
        Me.lbl_nap_fisk_uuid.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat37
        '
        Me.lbl_stat37.Font = New System.Drawing.Font("Tahoma", 8.0!)
        Me.lbl_stat37.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat37.Location = New System.Drawing.Point(8, 48)
        Me.lbl_stat37.Name = "lbl_stat37"
        Me.lbl_stat37.Size = New System.Drawing.Size(52, 14)
        Me.lbl_stat37.TabIndex = 12
        Me.lbl_stat37.Text = "x UUID:"
        Me.lbl_stat37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tip_fiskalizacije
        '
        Me.lbl_tip_fiskalizacije.AutoEllipsis = True
        Me.lbl_tip_fiskalizacije.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tip_fiskalizacije.Location = New System.Drawing.Point(130, 287)
        Me.lbl_tip_fiskalizacije.Name = "lbl_tip_fiskalizacije"
        Me.lbl_tip_fiskalizacije.Size = New System.Drawing.Size(176, 18)
        Me.lbl_tip_fiskalizacije.TabIndex = 39
        Me.lbl_tip_fiskalizacije.Text = "x FISKALIZACIJA 2"
        Me.lbl_tip_fiskalizacije.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat46
        '
        Me.lbl_stat46.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat46.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat46.Location = New System.Drawing.Point(7, 287)
        Me.lbl_stat46.Name = "lbl_stat46"
        Me.lbl_stat46.Size = New System.Drawing.Size(122, 18)
        Me.lbl_stat46.TabIndex = 38
        Me.lbl_stat46.Text = "x Tip fiskalizacije:"
        Me.lbl_stat46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nadnevak_isporuke
        '
        Me.lbl_nadnevak_isporuke.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_nadnevak_isporuke.AutoEllipsis = True
        Me.lbl_nadnevak_isporuke.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_nadnevak_isporuke.Location = New System.Drawing.Point(139, 99)
        Me.lbl_nadnevak_isporuke.Name = "lbl_nadnevak_isporuke"
        Me.lbl_nadnevak_isporuke.Size = New System.Drawing.Size(193, 18)
        Me.lbl_nadnevak_isporuke.TabIndex = 41
        Me.lbl_nadnevak_isporuke.Text = "x x 12.12.2009"
        Me.lbl_nadnevak_isporuke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat47
        '
        Me.lbl_stat47.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat47.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_stat47.Location = New System.Drawing.Point(8, 99)
        Me.lbl_stat47.Name = "lbl_stat47"
        Me.lbl_stat47.Size = New System.Drawing.Size(130, 18)
        Me.lbl_stat47.TabIndex = 40
        Me.lbl_stat47.Text = "x Nadnevak isporuke:"
        Me.lbl_stat47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_text_porezne_obveze
        '
        Me.lbl_text_porezne_obveze.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_text_porezne_obveze.AutoEllipsis = True
        Me.lbl_text_porezne_obveze.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_text_porezne_obveze.Location = New System.Drawing.Point(3, 273)
        Me.lbl_text_porezne_obveze.Name = "lbl_text_porezne_obveze"
        Me.lbl_text_porezne_obveze.Size = New System.Drawing.Size(353, 76)
        Me.lbl_text_porezne_obveze.TabIndex = 10
        Me.lbl_text_porezne_obveze.Text = "x Text porezne obveze"
        '
        'frm_Pregledi_RACUN_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(939, 702)
        Me.Controls.Add(Me.lbl_nadnevak_isporuke)
        Me.Controls.Add(Me.lbl_stat47)
        Me.Controls.Add(Me.lbl_tip_fiskalizacije)
        Me.Controls.Add(Me.lbl_stat46)
        Me.Controls.Add(Me.gbox_napojnica)
        Me.Controls.Add(Me.lbl_nadnevak_dospijeca)
        Me.Controls.Add(Me.lbl_stat34)
        Me.Controls.Add(Me.lbl_nadnevak)
        Me.Controls.Add(Me.lbl_stat33)
        Me.Controls.Add(Me.picbox_qr_code)
        Me.Controls.Add(Me.lbl_placanje_3)
        Me.Controls.Add(Me.lbl_stat31)
        Me.Controls.Add(Me.lbl_placanje_2)
        Me.Controls.Add(Me.lbl_stat30)
        Me.Controls.Add(Me.lbl_placanje_1)
        Me.Controls.Add(Me.lbl_stat29)
        Me.Controls.Add(Me.gbox_fiskalizacija)
        Me.Controls.Add(Me.UltraButton_Tisak)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_kasa)
        Me.Controls.Add(Me.lbl_stat16)
        Me.Controls.Add(Me.lbl_napomena)
        Me.Controls.Add(Me.lbl_stat15)
        Me.Controls.Add(Me.lbl_stol)
        Me.Controls.Add(Me.lbl_stat13)
        Me.Controls.Add(Me.lbl_narucitelj)
        Me.Controls.Add(Me.lbl_tvrtka)
        Me.Controls.Add(Me.lbl_stat11)
        Me.Controls.Add(Me.lbl_stat10)
        Me.Controls.Add(Me.lbl_iznos_bez_popusta)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.lbl_popust)
        Me.Controls.Add(Me.lbl_stat5)
        Me.Controls.Add(Me.lbl_placanje)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.lbl_konobar)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.lbl_vrijeme)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_broj)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.Barcode_RacunNr)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pregledi_RACUN_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pregledi_RACUN_Item"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.PanelGrid.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.gbox_fiskalizacija.ResumeLayout(False)
        CType(Me.picbox_qr_code, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_napojnica.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
