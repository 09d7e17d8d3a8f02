Partial Class frm_Izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance88 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA))
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid
        lbl_main = New System.Windows.Forms.Label
        lab_F_options_2 = New System.Windows.Forms.Label
        lblstat_14 = New System.Windows.Forms.Label
        lbl_uk_financijsko = New System.Windows.Forms.Label
        lblstat_11 = New System.Windows.Forms.Label
        lbl_uk_kolicina = New System.Windows.Forms.Label
        lblstat_3 = New System.Windows.Forms.Label
        lblstat_4 = New System.Windows.Forms.Label
        lblstat_5 = New System.Windows.Forms.Label
        lblstat_2 = New System.Windows.Forms.Label
        lbl_ar_priceWithDiscount = New System.Windows.Forms.Label
        lbl_ar_price = New System.Windows.Forms.Label
        lbl_ar_JMJ = New System.Windows.Forms.Label
        lblstat_1 = New System.Windows.Forms.Label
        lbl_ar_sifra = New System.Windows.Forms.Label
        lbl_ar_name = New System.Windows.Forms.Label
        lblstat_6 = New System.Windows.Forms.Label
        lblstat_7 = New System.Windows.Forms.Label
        lblstat_8 = New System.Windows.Forms.Label
        lblstat_10 = New System.Windows.Forms.Label
        lblstat_9 = New System.Windows.Forms.Label
        lbl_ar_PDV = New System.Windows.Forms.Label
        lbl_ar_PNP = New System.Windows.Forms.Label
        lbl_ar_articleGroup = New System.Windows.Forms.Label
        lbl_ar_drinkGroup = New System.Windows.Forms.Label
        lbl_ar_articleType = New System.Windows.Forms.Label
        gbox_artikal = New System.Windows.Forms.GroupBox
        lbl_period = New System.Windows.Forms.Label
        lbl_redoslijed = New System.Windows.Forms.Label
        lblstat_13 = New System.Windows.Forms.Label
        lbl_uk_pdv = New System.Windows.Forms.Label
        lblstat_12 = New System.Windows.Forms.Label
        lbl_uk_pnp = New System.Windows.Forms.Label
        lblstat_15 = New System.Windows.Forms.Label
        lbl_uk_osnovica = New System.Windows.Forms.Label
        UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton
        UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton
        UltraButton_page_up = New Infragistics.Win.Misc.UltraButton
        UltraButton_down = New Infragistics.Win.Misc.UltraButton
        UltraButton_page_down = New Infragistics.Win.Misc.UltraButton
        UltraButton_up = New Infragistics.Win.Misc.UltraButton
        UltraChart_Main = New Infragistics.Win.UltraWinChart.UltraChart
        PanelGrid = New System.Windows.Forms.Panel
        Panel_Buttons_UpDown = New System.Windows.Forms.Panel
        gbox_ukupne_vrijednosti = New System.Windows.Forms.GroupBox
        Panel_Bottom_Buttons = New System.Windows.Forms.Panel
        UltraButton_Graf = New Infragistics.Win.Misc.UltraButton
        UltraButton_Graf_Text = New Infragistics.Win.Misc.UltraButton
        UltraButton_Graf_RightAll = New Infragistics.Win.Misc.UltraButton
        UltraButton_Graf_Minus = New Infragistics.Win.Misc.UltraButton
        UltraButton_Graf_LeftAll = New Infragistics.Win.Misc.UltraButton
        UltraButton_Graf_Left = New Infragistics.Win.Misc.UltraButton
        UltraButton_Graf_Right = New Infragistics.Win.Misc.UltraButton
        UltraButton_Graf_Plus = New Infragistics.Win.Misc.UltraButton
        UltraButton_Graf_All = New Infragistics.Win.Misc.UltraButton
        lab_F_options_1 = New System.Windows.Forms.Label
        SplitContainerMain = New System.Windows.Forms.SplitContainer
        Panel1 = New System.Windows.Forms.Panel
        Panel2 = New System.Windows.Forms.Panel
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbox_artikal.SuspendLayout()
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrid.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.gbox_ukupne_vrijednosti.SuspendLayout()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerMain.Panel1.SuspendLayout()
        Me.SplitContainerMain.Panel2.SuspendLayout()
        Me.SplitContainerMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance1
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Appearance7.BackColor = System.Drawing.Color.Black
        Appearance7.ForeColor = System.Drawing.Color.White
        Me.UltraGrid_Main.DisplayLayout.CaptionAppearance = Appearance7
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.WithinBand
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.WithinBand
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance88.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance88.FontData.BoldAsString = "True"
        Appearance88.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance88
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance2
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance3.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance3
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(888, 219)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(4, 0)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(989, 38)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x PRODAJA ARTIKLA PO DANIMA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 693)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(998, 26)
        Me.lab_F_options_2.TabIndex = 5
        Me.lab_F_options_2.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena p" & _
            "odataka"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblstat_14
        '
        Me.lblstat_14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_14.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_14.Location = New System.Drawing.Point(12, 121)
        Me.lblstat_14.Name = "lblstat_14"
        Me.lblstat_14.Size = New System.Drawing.Size(199, 21)
        Me.lblstat_14.TabIndex = 8
        Me.lblstat_14.Text = "x Ukupna financijska vrijednost:"
        Me.lblstat_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_financijsko
        '
        Me.lbl_uk_financijsko.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_financijsko.Location = New System.Drawing.Point(212, 121)
        Me.lbl_uk_financijsko.Name = "lbl_uk_financijsko"
        Me.lbl_uk_financijsko.Size = New System.Drawing.Size(125, 21)
        Me.lbl_uk_financijsko.TabIndex = 9
        Me.lbl_uk_financijsko.Text = "x 34.123.234,23"
        Me.lbl_uk_financijsko.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblstat_11
        '
        Me.lblstat_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_11.Location = New System.Drawing.Point(12, 23)
        Me.lblstat_11.Name = "lblstat_11"
        Me.lblstat_11.Size = New System.Drawing.Size(199, 31)
        Me.lblstat_11.TabIndex = 0
        Me.lblstat_11.Text = "x Ukupna prodana kolicina:"
        Me.lblstat_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_kolicina
        '
        Me.lbl_uk_kolicina.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_kolicina.Location = New System.Drawing.Point(212, 23)
        Me.lbl_uk_kolicina.Name = "lbl_uk_kolicina"
        Me.lbl_uk_kolicina.Size = New System.Drawing.Size(125, 31)
        Me.lbl_uk_kolicina.TabIndex = 1
        Me.lbl_uk_kolicina.Text = "x 12345678"
        Me.lbl_uk_kolicina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblstat_3
        '
        Me.lblstat_3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_3.Location = New System.Drawing.Point(12, 68)
        Me.lblstat_3.Name = "lblstat_3"
        Me.lblstat_3.Size = New System.Drawing.Size(53, 18)
        Me.lblstat_3.TabIndex = 2
        Me.lblstat_3.Text = "x JMJ:"
        Me.lblstat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstat_4
        '
        Me.lblstat_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_4.Location = New System.Drawing.Point(12, 87)
        Me.lblstat_4.Name = "lblstat_4"
        Me.lblstat_4.Size = New System.Drawing.Size(64, 18)
        Me.lblstat_4.TabIndex = 3
        Me.lblstat_4.Text = "x Cijena:"
        Me.lblstat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstat_5
        '
        Me.lblstat_5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_5.Location = New System.Drawing.Point(12, 106)
        Me.lblstat_5.Name = "lblstat_5"
        Me.lblstat_5.Size = New System.Drawing.Size(130, 18)
        Me.lblstat_5.TabIndex = 4
        Me.lblstat_5.Text = "x Cijena s popustom:"
        Me.lblstat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstat_2
        '
        Me.lblstat_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_2.Location = New System.Drawing.Point(12, 49)
        Me.lblstat_2.Name = "lblstat_2"
        Me.lblstat_2.Size = New System.Drawing.Size(53, 18)
        Me.lblstat_2.TabIndex = 1
        Me.lblstat_2.Text = "x Sifra:"
        Me.lblstat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ar_priceWithDiscount
        '
        Me.lbl_ar_priceWithDiscount.AutoEllipsis = True
        Me.lbl_ar_priceWithDiscount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ar_priceWithDiscount.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_ar_priceWithDiscount.Location = New System.Drawing.Point(143, 106)
        Me.lbl_ar_priceWithDiscount.Name = "lbl_ar_priceWithDiscount"
        Me.lbl_ar_priceWithDiscount.Size = New System.Drawing.Size(143, 18)
        Me.lbl_ar_priceWithDiscount.TabIndex = 9
        Me.lbl_ar_priceWithDiscount.Text = "1234567890"
        Me.lbl_ar_priceWithDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ar_price
        '
        Me.lbl_ar_price.AutoEllipsis = True
        Me.lbl_ar_price.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ar_price.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_ar_price.Location = New System.Drawing.Point(77, 87)
        Me.lbl_ar_price.Name = "lbl_ar_price"
        Me.lbl_ar_price.Size = New System.Drawing.Size(209, 18)
        Me.lbl_ar_price.TabIndex = 8
        Me.lbl_ar_price.Text = "1234567890"
        Me.lbl_ar_price.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ar_JMJ
        '
        Me.lbl_ar_JMJ.AutoEllipsis = True
        Me.lbl_ar_JMJ.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ar_JMJ.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_ar_JMJ.Location = New System.Drawing.Point(66, 68)
        Me.lbl_ar_JMJ.Name = "lbl_ar_JMJ"
        Me.lbl_ar_JMJ.Size = New System.Drawing.Size(220, 18)
        Me.lbl_ar_JMJ.TabIndex = 7
        Me.lbl_ar_JMJ.Text = "x kol"
        Me.lbl_ar_JMJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstat_1
        '
        Me.lblstat_1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_1.Location = New System.Drawing.Point(12, 26)
        Me.lblstat_1.Name = "lblstat_1"
        Me.lblstat_1.Size = New System.Drawing.Size(94, 18)
        Me.lblstat_1.TabIndex = 0
        Me.lblstat_1.Text = "x Naziv artikla:"
        Me.lblstat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ar_sifra
        '
        Me.lbl_ar_sifra.AutoEllipsis = True
        Me.lbl_ar_sifra.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ar_sifra.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_ar_sifra.Location = New System.Drawing.Point(66, 49)
        Me.lbl_ar_sifra.Name = "lbl_ar_sifra"
        Me.lbl_ar_sifra.Size = New System.Drawing.Size(220, 18)
        Me.lbl_ar_sifra.TabIndex = 6
        Me.lbl_ar_sifra.Text = "x 002345"
        Me.lbl_ar_sifra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ar_name
        '
        Me.lbl_ar_name.AutoEllipsis = True
        Me.lbl_ar_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ar_name.ForeColor = System.Drawing.Color.White
        Me.lbl_ar_name.Location = New System.Drawing.Point(107, 17)
        Me.lbl_ar_name.Name = "lbl_ar_name"
        Me.lbl_ar_name.Size = New System.Drawing.Size(482, 31)
        Me.lbl_ar_name.TabIndex = 5
        Me.lbl_ar_name.Text = "12343  Neko ime artikla"
        Me.lbl_ar_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstat_6
        '
        Me.lblstat_6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_6.Location = New System.Drawing.Point(287, 49)
        Me.lblstat_6.Name = "lblstat_6"
        Me.lblstat_6.Size = New System.Drawing.Size(106, 18)
        Me.lblstat_6.TabIndex = 10
        Me.lblstat_6.Text = "x Vrsta artikla:"
        Me.lblstat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstat_7
        '
        Me.lblstat_7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_7.Location = New System.Drawing.Point(287, 68)
        Me.lblstat_7.Name = "lblstat_7"
        Me.lblstat_7.Size = New System.Drawing.Size(106, 18)
        Me.lblstat_7.TabIndex = 11
        Me.lblstat_7.Text = "x PP-MI-PO:"
        Me.lblstat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstat_8
        '
        Me.lblstat_8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_8.Location = New System.Drawing.Point(287, 87)
        Me.lblstat_8.Name = "lblstat_8"
        Me.lblstat_8.Size = New System.Drawing.Size(106, 18)
        Me.lblstat_8.TabIndex = 12
        Me.lblstat_8.Text = "x Grupa artikala:"
        Me.lblstat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstat_10
        '
        Me.lblstat_10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_10.Location = New System.Drawing.Point(287, 125)
        Me.lblstat_10.Name = "lblstat_10"
        Me.lblstat_10.Size = New System.Drawing.Size(106, 18)
        Me.lblstat_10.TabIndex = 14
        Me.lblstat_10.Text = "x Grupa PDV-a:"
        Me.lblstat_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblstat_9
        '
        Me.lblstat_9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_9.Location = New System.Drawing.Point(287, 106)
        Me.lblstat_9.Name = "lblstat_9"
        Me.lblstat_9.Size = New System.Drawing.Size(106, 18)
        Me.lblstat_9.TabIndex = 13
        Me.lblstat_9.Text = "x (P.N.P.):"
        Me.lblstat_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ar_PDV
        '
        Me.lbl_ar_PDV.AutoEllipsis = True
        Me.lbl_ar_PDV.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ar_PDV.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_ar_PDV.Location = New System.Drawing.Point(394, 125)
        Me.lbl_ar_PDV.Name = "lbl_ar_PDV"
        Me.lbl_ar_PDV.Size = New System.Drawing.Size(195, 18)
        Me.lbl_ar_PDV.TabIndex = 19
        Me.lbl_ar_PDV.Text = "x 23,56"
        Me.lbl_ar_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ar_PNP
        '
        Me.lbl_ar_PNP.AutoEllipsis = True
        Me.lbl_ar_PNP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ar_PNP.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_ar_PNP.Location = New System.Drawing.Point(394, 106)
        Me.lbl_ar_PNP.Name = "lbl_ar_PNP"
        Me.lbl_ar_PNP.Size = New System.Drawing.Size(195, 18)
        Me.lbl_ar_PNP.TabIndex = 18
        Me.lbl_ar_PNP.Text = "x 23,56"
        Me.lbl_ar_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ar_articleGroup
        '
        Me.lbl_ar_articleGroup.AutoEllipsis = True
        Me.lbl_ar_articleGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ar_articleGroup.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_ar_articleGroup.Location = New System.Drawing.Point(394, 87)
        Me.lbl_ar_articleGroup.Name = "lbl_ar_articleGroup"
        Me.lbl_ar_articleGroup.Size = New System.Drawing.Size(195, 18)
        Me.lbl_ar_articleGroup.TabIndex = 17
        Me.lbl_ar_articleGroup.Text = "x 23,56"
        Me.lbl_ar_articleGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ar_drinkGroup
        '
        Me.lbl_ar_drinkGroup.AutoEllipsis = True
        Me.lbl_ar_drinkGroup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ar_drinkGroup.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_ar_drinkGroup.Location = New System.Drawing.Point(394, 68)
        Me.lbl_ar_drinkGroup.Name = "lbl_ar_drinkGroup"
        Me.lbl_ar_drinkGroup.Size = New System.Drawing.Size(195, 18)
        Me.lbl_ar_drinkGroup.TabIndex = 16
        Me.lbl_ar_drinkGroup.Text = "x 23,56"
        Me.lbl_ar_drinkGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ar_articleType
        '
        Me.lbl_ar_articleType.AutoEllipsis = True
        Me.lbl_ar_articleType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ar_articleType.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_ar_articleType.Location = New System.Drawing.Point(394, 49)
        Me.lbl_ar_articleType.Name = "lbl_ar_articleType"
        Me.lbl_ar_articleType.Size = New System.Drawing.Size(195, 18)
        Me.lbl_ar_articleType.TabIndex = 15
        Me.lbl_ar_articleType.Text = "x 23,56"
        Me.lbl_ar_articleType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbox_artikal
        '
        Me.gbox_artikal.Controls.Add(Me.lblstat_2)
        Me.gbox_artikal.Controls.Add(Me.lblstat_6)
        Me.gbox_artikal.Controls.Add(Me.lblstat_7)
        Me.gbox_artikal.Controls.Add(Me.lbl_ar_name)
        Me.gbox_artikal.Controls.Add(Me.lblstat_8)
        Me.gbox_artikal.Controls.Add(Me.lbl_ar_sifra)
        Me.gbox_artikal.Controls.Add(Me.lblstat_10)
        Me.gbox_artikal.Controls.Add(Me.lblstat_1)
        Me.gbox_artikal.Controls.Add(Me.lblstat_9)
        Me.gbox_artikal.Controls.Add(Me.lbl_ar_JMJ)
        Me.gbox_artikal.Controls.Add(Me.lbl_ar_PDV)
        Me.gbox_artikal.Controls.Add(Me.lbl_ar_price)
        Me.gbox_artikal.Controls.Add(Me.lbl_ar_PNP)
        Me.gbox_artikal.Controls.Add(Me.lbl_ar_priceWithDiscount)
        Me.gbox_artikal.Controls.Add(Me.lbl_ar_articleGroup)
        Me.gbox_artikal.Controls.Add(Me.lblstat_5)
        Me.gbox_artikal.Controls.Add(Me.lbl_ar_drinkGroup)
        Me.gbox_artikal.Controls.Add(Me.lblstat_4)
        Me.gbox_artikal.Controls.Add(Me.lbl_ar_articleType)
        Me.gbox_artikal.Controls.Add(Me.lblstat_3)
        Me.gbox_artikal.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbox_artikal.ForeColor = System.Drawing.Color.Khaki
        Me.gbox_artikal.Location = New System.Drawing.Point(12, 84)
        Me.gbox_artikal.Name = "gbox_artikal"
        Me.gbox_artikal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gbox_artikal.Size = New System.Drawing.Size(595, 148)
        Me.gbox_artikal.TabIndex = 3
        Me.gbox_artikal.TabStop = False
        Me.gbox_artikal.Text = "x Podaci o artiklu"
        '
        'lbl_period
        '
        Me.lbl_period.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_period.Location = New System.Drawing.Point(4, 39)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(989, 24)
        Me.lbl_period.TabIndex = 1
        Me.lbl_period.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_redoslijed
        '
        Me.lbl_redoslijed.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_redoslijed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_redoslijed.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_redoslijed.Location = New System.Drawing.Point(4, 64)
        Me.lbl_redoslijed.Name = "lbl_redoslijed"
        Me.lbl_redoslijed.Size = New System.Drawing.Size(989, 18)
        Me.lbl_redoslijed.TabIndex = 2
        Me.lbl_redoslijed.Text = "x Redoslijed: Prema kolicini"
        Me.lbl_redoslijed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblstat_13
        '
        Me.lblstat_13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_13.Location = New System.Drawing.Point(12, 99)
        Me.lblstat_13.Name = "lblstat_13"
        Me.lblstat_13.Size = New System.Drawing.Size(199, 21)
        Me.lblstat_13.TabIndex = 6
        Me.lblstat_13.Text = "x Porez na dod. vrijednost (PDV):"
        Me.lblstat_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_pdv
        '
        Me.lbl_uk_pdv.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_pdv.Location = New System.Drawing.Point(212, 99)
        Me.lbl_uk_pdv.Name = "lbl_uk_pdv"
        Me.lbl_uk_pdv.Size = New System.Drawing.Size(125, 21)
        Me.lbl_uk_pdv.TabIndex = 7
        Me.lbl_uk_pdv.Text = "x 34.123.234,23"
        Me.lbl_uk_pdv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblstat_12
        '
        Me.lblstat_12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_12.Location = New System.Drawing.Point(12, 77)
        Me.lblstat_12.Name = "lblstat_12"
        Me.lblstat_12.Size = New System.Drawing.Size(199, 21)
        Me.lblstat_12.TabIndex = 4
        Me.lblstat_12.Text = "x Porez na potrosnju (PNP):"
        Me.lblstat_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_pnp
        '
        Me.lbl_uk_pnp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_pnp.Location = New System.Drawing.Point(212, 77)
        Me.lbl_uk_pnp.Name = "lbl_uk_pnp"
        Me.lbl_uk_pnp.Size = New System.Drawing.Size(125, 21)
        Me.lbl_uk_pnp.TabIndex = 5
        Me.lbl_uk_pnp.Text = "x 34.123.234,23"
        Me.lbl_uk_pnp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblstat_15
        '
        Me.lblstat_15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblstat_15.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblstat_15.Location = New System.Drawing.Point(12, 55)
        Me.lblstat_15.Name = "lblstat_15"
        Me.lblstat_15.Size = New System.Drawing.Size(199, 21)
        Me.lblstat_15.TabIndex = 2
        Me.lblstat_15.Text = "x Osnovica (bez poreza):"
        Me.lblstat_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_osnovica
        '
        Me.lbl_uk_osnovica.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_osnovica.Location = New System.Drawing.Point(212, 55)
        Me.lbl_uk_osnovica.Name = "lbl_uk_osnovica"
        Me.lbl_uk_osnovica.Size = New System.Drawing.Size(125, 21)
        Me.lbl_uk_osnovica.TabIndex = 3
        Me.lbl_uk_osnovica.Text = "x 34.123.234,23"
        Me.lbl_uk_osnovica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance4
        Me.UltraButton_Redoslijed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(742, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance5
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Redoslijed.TabIndex = 9
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance6
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(899, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance9
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Cancel.TabIndex = 11
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance10
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(822, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance11
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Tisak.TabIndex = 10
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance13
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance14
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 50)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance15
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 117)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance16
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 50)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance17
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 173)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance18
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 50)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance12
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 60)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance19
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 50)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraChart_Main
        '
        Me.UltraChart_Main.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart_Main.Axis.PE = PaintElement1
        Me.UltraChart_Main.Axis.X.Extent = 60
        Me.UltraChart_Main.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart_Main.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart_Main.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart_Main.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.X.Visible = True
        Me.UltraChart_Main.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart_Main.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart_Main.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X2.Labels.Visible = False
        Me.UltraChart_Main.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.X2.Visible = False
        Me.UltraChart_Main.Axis.Y.Extent = 20
        Me.UltraChart_Main.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.UltraChart_Main.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart_Main.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart_Main.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart_Main.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Y.TickmarkInterval = 400.0R
        Me.UltraChart_Main.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart_Main.Axis.Y.Visible = True
        Me.UltraChart_Main.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart_Main.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y2.Labels.Visible = False
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Y2.Visible = False
        Me.UltraChart_Main.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z.Labels.ItemFormatString = ""
        Me.UltraChart_Main.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Z.Visible = False
        Me.UltraChart_Main.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart_Main.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z2.Labels.Visible = False
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Z2.Visible = False
        Me.UltraChart_Main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart_Main.Border.CornerRadius = 5
        Me.UltraChart_Main.Border.Thickness = 0
        Me.UltraChart_Main.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UltraChart_Main.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
        PaintElement2.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement2.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        PaintElement3.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement3.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        PaintElement4.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement4.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        PaintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        PaintElement5.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement5.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        PaintElement6.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement6.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        PaintElement6.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement6.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.UltraChart_Main.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement2, PaintElement3, PaintElement4, PaintElement5, PaintElement6})
        Me.UltraChart_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraChart_Main.Enabled = False
        Me.UltraChart_Main.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraChart_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraChart_Main.Name = "UltraChart_Main"
        Me.UltraChart_Main.Size = New System.Drawing.Size(989, 173)
        Me.UltraChart_Main.TabIndex = 48
        Me.UltraChart_Main.TitleTop.Text = "Chart 2"
        Me.UltraChart_Main.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid.Location = New System.Drawing.Point(0, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(989, 222)
        Me.PanelGrid.TabIndex = 0
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(897, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(90, 219)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'gbox_ukupne_vrijednosti
        '
        Me.gbox_ukupne_vrijednosti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbox_ukupne_vrijednosti.Controls.Add(Me.lblstat_11)
        Me.gbox_ukupne_vrijednosti.Controls.Add(Me.lbl_uk_kolicina)
        Me.gbox_ukupne_vrijednosti.Controls.Add(Me.lblstat_15)
        Me.gbox_ukupne_vrijednosti.Controls.Add(Me.lbl_uk_osnovica)
        Me.gbox_ukupne_vrijednosti.Controls.Add(Me.lbl_uk_pdv)
        Me.gbox_ukupne_vrijednosti.Controls.Add(Me.lblstat_14)
        Me.gbox_ukupne_vrijednosti.Controls.Add(Me.lblstat_12)
        Me.gbox_ukupne_vrijednosti.Controls.Add(Me.lblstat_13)
        Me.gbox_ukupne_vrijednosti.Controls.Add(Me.lbl_uk_financijsko)
        Me.gbox_ukupne_vrijednosti.Controls.Add(Me.lbl_uk_pnp)
        Me.gbox_ukupne_vrijednosti.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.gbox_ukupne_vrijednosti.ForeColor = System.Drawing.Color.Khaki
        Me.gbox_ukupne_vrijednosti.Location = New System.Drawing.Point(622, 84)
        Me.gbox_ukupne_vrijednosti.Name = "gbox_ukupne_vrijednosti"
        Me.gbox_ukupne_vrijednosti.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.gbox_ukupne_vrijednosti.Size = New System.Drawing.Size(364, 148)
        Me.gbox_ukupne_vrijednosti.TabIndex = 4
        Me.gbox_ukupne_vrijednosti.TabStop = False
        Me.gbox_ukupne_vrijednosti.Text = "x Ukupne vrijednosti"
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Text)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_RightAll)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Minus)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_LeftAll)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Left)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Right)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Plus)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_All)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 638)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(978, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 7
        '
        'UltraButton_Graf
        '
        Me.UltraButton_Graf.AcceptsFocus = False
        Me.UltraButton_Graf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.Appearance = Appearance20
        Me.UltraButton_Graf.Location = New System.Drawing.Point(29, 3)
        Me.UltraButton_Graf.Name = "UltraButton_Graf"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.PressedAppearance = Appearance22
        Me.UltraButton_Graf.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf.TabIndex = 0
        Me.UltraButton_Graf.Text = "x Graf"
        Me.UltraButton_Graf.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Text
        '
        Me.UltraButton_Graf_Text.AcceptsFocus = False
        Me.UltraButton_Graf_Text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.Appearance = Appearance21
        Me.UltraButton_Graf_Text.Location = New System.Drawing.Point(109, 3)
        Me.UltraButton_Graf_Text.Name = "UltraButton_Graf_Text"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.PressedAppearance = Appearance23
        Me.UltraButton_Graf_Text.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Text.TabIndex = 1
        Me.UltraButton_Graf_Text.Text = "x G text"
        Me.UltraButton_Graf_Text.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_RightAll
        '
        Me.UltraButton_Graf_RightAll.AcceptsFocus = False
        Me.UltraButton_Graf_RightAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_RightAll.Appearance = Appearance24
        Me.UltraButton_Graf_RightAll.Location = New System.Drawing.Point(663, 3)
        Me.UltraButton_Graf_RightAll.Name = "UltraButton_Graf_RightAll"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_RightAll.PressedAppearance = Appearance25
        Me.UltraButton_Graf_RightAll.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_RightAll.TabIndex = 8
        Me.UltraButton_Graf_RightAll.Text = "x G >>"
        Me.UltraButton_Graf_RightAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Minus
        '
        Me.UltraButton_Graf_Minus.AcceptsFocus = False
        Me.UltraButton_Graf_Minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.Appearance = Appearance26
        Me.UltraButton_Graf_Minus.Location = New System.Drawing.Point(348, 3)
        Me.UltraButton_Graf_Minus.Name = "UltraButton_Graf_Minus"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.PressedAppearance = Appearance27
        Me.UltraButton_Graf_Minus.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Minus.TabIndex = 4
        Me.UltraButton_Graf_Minus.Text = "x G -"
        Me.UltraButton_Graf_Minus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_LeftAll
        '
        Me.UltraButton_Graf_LeftAll.AcceptsFocus = False
        Me.UltraButton_Graf_LeftAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.Appearance = Appearance28
        Me.UltraButton_Graf_LeftAll.Location = New System.Drawing.Point(426, 3)
        Me.UltraButton_Graf_LeftAll.Name = "UltraButton_Graf_LeftAll"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.PressedAppearance = Appearance29
        Me.UltraButton_Graf_LeftAll.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_LeftAll.TabIndex = 5
        Me.UltraButton_Graf_LeftAll.Text = "x G <<"
        Me.UltraButton_Graf_LeftAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Left
        '
        Me.UltraButton_Graf_Left.AcceptsFocus = False
        Me.UltraButton_Graf_Left.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.Appearance = Appearance30
        Me.UltraButton_Graf_Left.Location = New System.Drawing.Point(506, 3)
        Me.UltraButton_Graf_Left.Name = "UltraButton_Graf_Left"
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.PressedAppearance = Appearance31
        Me.UltraButton_Graf_Left.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Left.TabIndex = 6
        Me.UltraButton_Graf_Left.Text = "x G <"
        Me.UltraButton_Graf_Left.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Right
        '
        Me.UltraButton_Graf_Right.AcceptsFocus = False
        Me.UltraButton_Graf_Right.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.Appearance = Appearance32
        Me.UltraButton_Graf_Right.Location = New System.Drawing.Point(584, 3)
        Me.UltraButton_Graf_Right.Name = "UltraButton_Graf_Right"
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.PressedAppearance = Appearance33
        Me.UltraButton_Graf_Right.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Right.TabIndex = 7
        Me.UltraButton_Graf_Right.Text = "x G >"
        Me.UltraButton_Graf_Right.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Plus
        '
        Me.UltraButton_Graf_Plus.AcceptsFocus = False
        Me.UltraButton_Graf_Plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.Appearance = Appearance34
        Me.UltraButton_Graf_Plus.Location = New System.Drawing.Point(269, 3)
        Me.UltraButton_Graf_Plus.Name = "UltraButton_Graf_Plus"
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.PressedAppearance = Appearance35
        Me.UltraButton_Graf_Plus.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Plus.TabIndex = 3
        Me.UltraButton_Graf_Plus.Text = "x G +"
        Me.UltraButton_Graf_Plus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_All
        '
        Me.UltraButton_Graf_All.AcceptsFocus = False
        Me.UltraButton_Graf_All.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.Appearance = Appearance36
        Me.UltraButton_Graf_All.Location = New System.Drawing.Point(189, 3)
        Me.UltraButton_Graf_All.Name = "UltraButton_Graf_All"
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.PressedAppearance = Appearance37
        Me.UltraButton_Graf_All.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_All.TabIndex = 2
        Me.UltraButton_Graf_All.Text = "x G sve"
        Me.UltraButton_Graf_All.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 667)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(998, 26)
        Me.lab_F_options_1.TabIndex = 6
        Me.lab_F_options_1.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena p" & _
            "odataka"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainerMain
        '
        Me.SplitContainerMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerMain.IsSplitterFixed = True
        Me.SplitContainerMain.Location = New System.Drawing.Point(4, 236)
        Me.SplitContainerMain.Margin = New System.Windows.Forms.Padding(5)
        Me.SplitContainerMain.Name = "SplitContainerMain"
        Me.SplitContainerMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerMain.Panel1
        '
        Me.SplitContainerMain.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainerMain.Panel1MinSize = 0
        '
        'SplitContainerMain.Panel2
        '
        Me.SplitContainerMain.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainerMain.Panel2MinSize = 0
        Me.SplitContainerMain.Size = New System.Drawing.Size(989, 397)
        Me.SplitContainerMain.SplitterDistance = 173
        Me.SplitContainerMain.SplitterWidth = 2
        Me.SplitContainerMain.TabIndex = 9
        Me.SplitContainerMain.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraChart_Main)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(989, 173)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PanelGrid)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(989, 222)
        Me.Panel2.TabIndex = 1
        '
        'frm_Izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.SplitContainerMain)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.gbox_ukupne_vrijednosti)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lbl_redoslijed)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.gbox_artikal)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Rest_PRODAJA_ARTIKLA_PO_DANIMA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbox_artikal.ResumeLayout(False)
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrid.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.gbox_ukupne_vrijednosti.ResumeLayout(False)
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.SplitContainerMain.Panel1.ResumeLayout(False)
        Me.SplitContainerMain.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
