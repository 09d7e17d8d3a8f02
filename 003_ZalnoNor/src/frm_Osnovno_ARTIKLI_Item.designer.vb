Partial Class frm_Osnovno_ARTIKLI_Item
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_ARTIKLI_Item))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.txt_sifra = New System.Windows.Forms.TextBox()
        Me.lbl_sifra = New System.Windows.Forms.Label()
        Me.lbl_stat11 = New System.Windows.Forms.Label()
        Me.lbl_stat5 = New System.Windows.Forms.Label()
        Me.lbl_stat4 = New System.Windows.Forms.Label()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.lbl_jmj = New System.Windows.Forms.Label()
        Me.lbl_price = New System.Windows.Forms.Label()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.lbl_stat6 = New System.Windows.Forms.Label()
        Me.lbl_stat9 = New System.Windows.Forms.Label()
        Me.lbl_stat10 = New System.Windows.Forms.Label()
        Me.lbl_stat7 = New System.Windows.Forms.Label()
        Me.lbl_stat8 = New System.Windows.Forms.Label()
        Me.lab_opt_F = New System.Windows.Forms.Label()
        Me.txt_priceWithDiscount = New System.Windows.Forms.TextBox()
        Me.txt_price = New System.Windows.Forms.TextBox()
        Me.txt_name = New System.Windows.Forms.TextBox()
        Me.txt_jmj = New System.Windows.Forms.TextBox()
        Me.lbl_priceWithDiscount = New System.Windows.Forms.Label()
        Me.lbl_stat12 = New System.Windows.Forms.Label()
        Me.UltraButton_autoNormativ_YES = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_autoNormativ_NO = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_drinkGroup = New System.Windows.Forms.Label()
        Me.txt_drinkGroup = New System.Windows.Forms.TextBox()
        Me.lbl_articleGroup = New System.Windows.Forms.Label()
        Me.txt_articleGroup = New System.Windows.Forms.TextBox()
        Me.lbl_articleType = New System.Windows.Forms.Label()
        Me.txt_articleType = New System.Windows.Forms.TextBox()
        Me.lbl_PNP = New System.Windows.Forms.Label()
        Me.txt_PNP = New System.Windows.Forms.TextBox()
        Me.lbl_PDV = New System.Windows.Forms.Label()
        Me.txt_PDV = New System.Windows.Forms.TextBox()
        Me.lbl_MjestoIzdavanja = New System.Windows.Forms.Label()
        Me.txt_MjestoIzdavanja = New System.Windows.Forms.TextBox()
        Me.lbl_articleType_ID = New System.Windows.Forms.Label()
        Me.lbl_drinkGroup_ID = New System.Windows.Forms.Label()
        Me.lbl_articleGroup_ID = New System.Windows.Forms.Label()
        Me.lbl_PNP_ID = New System.Windows.Forms.Label()
        Me.lbl_PDV_ID = New System.Windows.Forms.Label()
        Me.lbl_MjestoIzdavanja_ID = New System.Windows.Forms.Label()
        Me.lbl_PDV_postotak = New System.Windows.Forms.Label()
        Me.lbl_PNP_postotak = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.txt_AutoNormativ = New System.Windows.Forms.TextBox()
        Me.UltraButton_MjestoIzdavanja_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_MjestoIzdavanja_Select = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Grupa_PDV_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Grupa_PDV_Select = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Grupa_PNP_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Grupa_PNP_Select = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Grupa_Artikala_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Grupa_Artikala_Select = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Grupa_Pica_Select = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Vrsta_Artikala_Select = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat14 = New System.Windows.Forms.Label()
        Me.lbl_barcode = New System.Windows.Forms.Label()
        Me.txt_barcode = New System.Windows.Forms.TextBox()
        Me.txt_artikal_aktivan = New System.Windows.Forms.TextBox()
        Me.UltraButton_artikal_aktivan_NE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_artikal_aktivan_DA = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat13 = New System.Windows.Forms.Label()
        Me.lbl_artikal_aktivan = New System.Windows.Forms.Label()
        Me.lbl_stat15 = New System.Windows.Forms.Label()
        Me.txt_opis = New System.Windows.Forms.TextBox()
        Me.lbl_opis = New System.Windows.Forms.Label()
        Me.Barcode_RacunNr = New TechnoRiver.BarcodeDeveloper.BarcodeControl()
        Me.picbox_barcode_empty = New System.Windows.Forms.PictureBox()
        Me.UltraButton_index_color_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_index_color_Select = New Infragistics.Win.Misc.UltraButton()
        Me.txt_index_color = New System.Windows.Forms.TextBox()
        Me.lbl_index_color = New System.Windows.Forms.Label()
        Me.lbl_stat18 = New System.Windows.Forms.Label()
        Me.UltraButton_index_size_Select = New Infragistics.Win.Misc.UltraButton()
        Me.txt_index_size = New System.Windows.Forms.TextBox()
        Me.lbl_index_size = New System.Windows.Forms.Label()
        Me.lbl_stat19 = New System.Windows.Forms.Label()
        Me.lbl_index_color_nr = New System.Windows.Forms.Label()
        Me.lbl_index_size_nr = New System.Windows.Forms.Label()
        Me.UltraButton_index_size_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_JMJ_Select = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat20 = New System.Windows.Forms.Label()
        Me.lbl_TouchScreenGrupe = New System.Windows.Forms.Label()
        Me.UltraButton_TSGroup_Select = New Infragistics.Win.Misc.UltraButton()
        Me.txt_priceWithDiscount_2 = New System.Windows.Forms.TextBox()
        Me.lbl_stat22 = New System.Windows.Forms.Label()
        Me.lbl_priceWithDiscount_2 = New System.Windows.Forms.Label()
        Me.txt_priceWithDiscount_3 = New System.Windows.Forms.TextBox()
        Me.lbl_stat23 = New System.Windows.Forms.Label()
        Me.lbl_priceWithDiscount_3 = New System.Windows.Forms.Label()
        Me.lbl_index_color_color = New System.Windows.Forms.Label()
        Me.UltraButton_Select_Type = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_Type_index = New System.Windows.Forms.Label()
        Me.txt_Type = New System.Windows.Forms.TextBox()
        Me.lbl_Type = New System.Windows.Forms.Label()
        Me.lbl_stat24 = New System.Windows.Forms.Label()
        Me.UltraButton_Sifra_KPD_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Sifra_KPD_Select = New Infragistics.Win.Misc.UltraButton()
        Me.txt_sifra_kpd = New System.Windows.Forms.TextBox()
        Me.lbl_sifra_kpd = New System.Windows.Forms.Label()
        Me.lbl_stat25 = New System.Windows.Forms.Label()
        Me.lbl_PDV_type = New System.Windows.Forms.Label()
        CType(Me.picbox_barcode_empty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_stat1
        '
        Me.lbl_stat1.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(10, 99)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat1.TabIndex = 8
        Me.lbl_stat1.Text = "xSifra artikla:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_sifra
        '
        Me.txt_sifra.BackColor = System.Drawing.Color.White
        Me.txt_sifra.ForeColor = System.Drawing.Color.Black
        Me.txt_sifra.Location = New System.Drawing.Point(152, 100)
        Me.txt_sifra.MaxLength = 8
        Me.txt_sifra.Name = "txt_sifra"
        Me.txt_sifra.Size = New System.Drawing.Size(206, 30)
        Me.txt_sifra.TabIndex = 9
        Me.txt_sifra.Text = "Text goes here"
        Me.txt_sifra.Visible = False
        '
        'lbl_sifra
        '
        Me.lbl_sifra.AutoEllipsis = True
        Me.lbl_sifra.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sifra.Location = New System.Drawing.Point(152, 99)
        Me.lbl_sifra.Name = "lbl_sifra"
        Me.lbl_sifra.Size = New System.Drawing.Size(216, 31)
        Me.lbl_sifra.TabIndex = 10
        Me.lbl_sifra.Text = "x 002345"
        Me.lbl_sifra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat11
        '
        Me.lbl_stat11.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat11.Location = New System.Drawing.Point(395, 173)
        Me.lbl_stat11.Name = "lbl_stat11"
        Me.lbl_stat11.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat11.TabIndex = 46
        Me.lbl_stat11.Text = "xVrsta artikla:"
        Me.lbl_stat11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat5
        '
        Me.lbl_stat5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat5.Location = New System.Drawing.Point(10, 215)
        Me.lbl_stat5.Name = "lbl_stat5"
        Me.lbl_stat5.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat5.TabIndex = 17
        Me.lbl_stat5.Text = "xPopustna cijena:"
        Me.lbl_stat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat4
        '
        Me.lbl_stat4.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat4.Location = New System.Drawing.Point(10, 179)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat4.TabIndex = 14
        Me.lbl_stat4.Text = "xProdajna cijena:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat3
        '
        Me.lbl_stat3.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(10, 16)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat3.TabIndex = 0
        Me.lbl_stat3.Text = "x Naziv artikla:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(395, 101)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat2.TabIndex = 36
        Me.lbl_stat2.Text = "xJedinica mjere:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_jmj
        '
        Me.lbl_jmj.AutoEllipsis = True
        Me.lbl_jmj.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_jmj.Location = New System.Drawing.Point(537, 101)
        Me.lbl_jmj.Name = "lbl_jmj"
        Me.lbl_jmj.Size = New System.Drawing.Size(236, 31)
        Me.lbl_jmj.TabIndex = 38
        Me.lbl_jmj.Text = "x kol"
        Me.lbl_jmj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_price
        '
        Me.lbl_price.AutoEllipsis = True
        Me.lbl_price.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_price.Location = New System.Drawing.Point(152, 179)
        Me.lbl_price.Name = "lbl_price"
        Me.lbl_price.Size = New System.Drawing.Size(216, 31)
        Me.lbl_price.TabIndex = 16
        Me.lbl_price.Text = "12345678"
        Me.lbl_price.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_name
        '
        Me.lbl_name.AutoEllipsis = True
        Me.lbl_name.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_name.Location = New System.Drawing.Point(152, 8)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(624, 40)
        Me.lbl_name.TabIndex = 1
        Me.lbl_name.Text = "x Kava s mlijekom velika do 25"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat6
        '
        Me.lbl_stat6.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat6.Location = New System.Drawing.Point(395, 287)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat6.TabIndex = 63
        Me.lbl_stat6.Text = "xPNP Grupa:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat9
        '
        Me.lbl_stat9.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat9.Location = New System.Drawing.Point(395, 209)
        Me.lbl_stat9.Name = "lbl_stat9"
        Me.lbl_stat9.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat9.TabIndex = 51
        Me.lbl_stat9.Text = "xVrsta pica:"
        Me.lbl_stat9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat10
        '
        Me.lbl_stat10.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat10.Location = New System.Drawing.Point(395, 249)
        Me.lbl_stat10.Name = "lbl_stat10"
        Me.lbl_stat10.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat10.TabIndex = 56
        Me.lbl_stat10.Text = "xGrupa artikala:"
        Me.lbl_stat10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat7
        '
        Me.lbl_stat7.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat7.Location = New System.Drawing.Point(395, 323)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat7.TabIndex = 70
        Me.lbl_stat7.Text = "xPDV Grupa:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat8
        '
        Me.lbl_stat8.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat8.Location = New System.Drawing.Point(395, 363)
        Me.lbl_stat8.Name = "lbl_stat8"
        Me.lbl_stat8.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat8.TabIndex = 76
        Me.lbl_stat8.Text = "xLok. isporuke:"
        Me.lbl_stat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_opt_F
        '
        Me.lab_opt_F.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_opt_F.ForeColor = System.Drawing.Color.Gold
        Me.lab_opt_F.Location = New System.Drawing.Point(0, 576)
        Me.lab_opt_F.Name = "lab_opt_F"
        Me.lab_opt_F.Size = New System.Drawing.Size(910, 26)
        Me.lab_opt_F.TabIndex = 97
        Me.lab_opt_F.Text = "x  ENTER - Nastavak    ESC - Izlaz"
        Me.lab_opt_F.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_priceWithDiscount
        '
        Me.txt_priceWithDiscount.BackColor = System.Drawing.Color.White
        Me.txt_priceWithDiscount.ForeColor = System.Drawing.Color.Black
        Me.txt_priceWithDiscount.Location = New System.Drawing.Point(152, 217)
        Me.txt_priceWithDiscount.MaxLength = 7
        Me.txt_priceWithDiscount.Name = "txt_priceWithDiscount"
        Me.txt_priceWithDiscount.Size = New System.Drawing.Size(206, 30)
        Me.txt_priceWithDiscount.TabIndex = 18
        Me.txt_priceWithDiscount.Text = "Text goes here"
        '
        'txt_price
        '
        Me.txt_price.BackColor = System.Drawing.Color.White
        Me.txt_price.ForeColor = System.Drawing.Color.Black
        Me.txt_price.Location = New System.Drawing.Point(152, 181)
        Me.txt_price.MaxLength = 7
        Me.txt_price.Name = "txt_price"
        Me.txt_price.Size = New System.Drawing.Size(206, 30)
        Me.txt_price.TabIndex = 15
        Me.txt_price.Text = "Text goes here"
        '
        'txt_name
        '
        Me.txt_name.BackColor = System.Drawing.Color.White
        Me.txt_name.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_name.ForeColor = System.Drawing.Color.Black
        Me.txt_name.Location = New System.Drawing.Point(152, 11)
        Me.txt_name.MaxLength = 50
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(611, 36)
        Me.txt_name.TabIndex = 2
        Me.txt_name.Text = "Text goes here"
        Me.txt_name.Visible = False
        '
        'txt_jmj
        '
        Me.txt_jmj.BackColor = System.Drawing.Color.White
        Me.txt_jmj.ForeColor = System.Drawing.Color.Black
        Me.txt_jmj.Location = New System.Drawing.Point(537, 102)
        Me.txt_jmj.MaxLength = 5
        Me.txt_jmj.Name = "txt_jmj"
        Me.txt_jmj.Size = New System.Drawing.Size(226, 30)
        Me.txt_jmj.TabIndex = 37
        Me.txt_jmj.Text = "Text goes here"
        Me.txt_jmj.Visible = False
        '
        'lbl_priceWithDiscount
        '
        Me.lbl_priceWithDiscount.AutoEllipsis = True
        Me.lbl_priceWithDiscount.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_priceWithDiscount.Location = New System.Drawing.Point(152, 215)
        Me.lbl_priceWithDiscount.Name = "lbl_priceWithDiscount"
        Me.lbl_priceWithDiscount.Size = New System.Drawing.Size(216, 31)
        Me.lbl_priceWithDiscount.TabIndex = 19
        Me.lbl_priceWithDiscount.Text = "1234567890"
        Me.lbl_priceWithDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat12
        '
        Me.lbl_stat12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat12.Location = New System.Drawing.Point(387, 476)
        Me.lbl_stat12.Name = "lbl_stat12"
        Me.lbl_stat12.Size = New System.Drawing.Size(318, 31)
        Me.lbl_stat12.TabIndex = 93
        Me.lbl_stat12.Text = "xKreiranje sirovine i normativa:"
        Me.lbl_stat12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraButton_autoNormativ_YES
        '
        Me.UltraButton_autoNormativ_YES.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_autoNormativ_YES.Appearance = Appearance1
        Me.UltraButton_autoNormativ_YES.Location = New System.Drawing.Point(776, 476)
        Me.UltraButton_autoNormativ_YES.Name = "UltraButton_autoNormativ_YES"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_autoNormativ_YES.PressedAppearance = Appearance2
        Me.UltraButton_autoNormativ_YES.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_autoNormativ_YES.TabIndex = 95
        Me.UltraButton_autoNormativ_YES.Text = "x DA"
        Me.UltraButton_autoNormativ_YES.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_autoNormativ_YES.Visible = False
        '
        'UltraButton_autoNormativ_NO
        '
        Me.UltraButton_autoNormativ_NO.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_autoNormativ_NO.Appearance = Appearance3
        Me.UltraButton_autoNormativ_NO.Location = New System.Drawing.Point(842, 476)
        Me.UltraButton_autoNormativ_NO.Name = "UltraButton_autoNormativ_NO"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_autoNormativ_NO.PressedAppearance = Appearance4
        Me.UltraButton_autoNormativ_NO.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_autoNormativ_NO.TabIndex = 96
        Me.UltraButton_autoNormativ_NO.Text = "x NE"
        Me.UltraButton_autoNormativ_NO.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_autoNormativ_NO.Visible = False
        '
        'lbl_drinkGroup
        '
        Me.lbl_drinkGroup.AutoEllipsis = True
        Me.lbl_drinkGroup.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_drinkGroup.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_drinkGroup.Location = New System.Drawing.Point(537, 209)
        Me.lbl_drinkGroup.Name = "lbl_drinkGroup"
        Me.lbl_drinkGroup.Size = New System.Drawing.Size(236, 31)
        Me.lbl_drinkGroup.TabIndex = 53
        Me.lbl_drinkGroup.Text = "x Žestoko alkoholno pice"
        Me.lbl_drinkGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_drinkGroup
        '
        Me.txt_drinkGroup.BackColor = System.Drawing.Color.White
        Me.txt_drinkGroup.ForeColor = System.Drawing.Color.Black
        Me.txt_drinkGroup.Location = New System.Drawing.Point(537, 210)
        Me.txt_drinkGroup.MaxLength = 25
        Me.txt_drinkGroup.Name = "txt_drinkGroup"
        Me.txt_drinkGroup.ReadOnly = True
        Me.txt_drinkGroup.Size = New System.Drawing.Size(226, 30)
        Me.txt_drinkGroup.TabIndex = 52
        Me.txt_drinkGroup.Text = "Text goes here"
        '
        'lbl_articleGroup
        '
        Me.lbl_articleGroup.AutoEllipsis = True
        Me.lbl_articleGroup.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_articleGroup.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_articleGroup.Location = New System.Drawing.Point(537, 249)
        Me.lbl_articleGroup.Name = "lbl_articleGroup"
        Me.lbl_articleGroup.Size = New System.Drawing.Size(236, 31)
        Me.lbl_articleGroup.TabIndex = 58
        Me.lbl_articleGroup.Text = "x 23,56"
        Me.lbl_articleGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_articleGroup
        '
        Me.txt_articleGroup.BackColor = System.Drawing.Color.White
        Me.txt_articleGroup.ForeColor = System.Drawing.Color.Black
        Me.txt_articleGroup.Location = New System.Drawing.Point(537, 250)
        Me.txt_articleGroup.MaxLength = 25
        Me.txt_articleGroup.Name = "txt_articleGroup"
        Me.txt_articleGroup.ReadOnly = True
        Me.txt_articleGroup.Size = New System.Drawing.Size(226, 30)
        Me.txt_articleGroup.TabIndex = 57
        Me.txt_articleGroup.Text = "Text goes here"
        '
        'lbl_articleType
        '
        Me.lbl_articleType.AutoEllipsis = True
        Me.lbl_articleType.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_articleType.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_articleType.Location = New System.Drawing.Point(537, 173)
        Me.lbl_articleType.Name = "lbl_articleType"
        Me.lbl_articleType.Size = New System.Drawing.Size(236, 31)
        Me.lbl_articleType.TabIndex = 48
        Me.lbl_articleType.Text = "x 23,56"
        Me.lbl_articleType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_articleType
        '
        Me.txt_articleType.BackColor = System.Drawing.Color.White
        Me.txt_articleType.ForeColor = System.Drawing.Color.Black
        Me.txt_articleType.Location = New System.Drawing.Point(537, 174)
        Me.txt_articleType.MaxLength = 25
        Me.txt_articleType.Name = "txt_articleType"
        Me.txt_articleType.ReadOnly = True
        Me.txt_articleType.Size = New System.Drawing.Size(226, 30)
        Me.txt_articleType.TabIndex = 47
        Me.txt_articleType.Text = "Text goes here"
        '
        'lbl_PNP
        '
        Me.lbl_PNP.AutoEllipsis = True
        Me.lbl_PNP.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_PNP.Location = New System.Drawing.Point(537, 287)
        Me.lbl_PNP.Name = "lbl_PNP"
        Me.lbl_PNP.Size = New System.Drawing.Size(236, 31)
        Me.lbl_PNP.TabIndex = 65
        Me.lbl_PNP.Text = "x PNP (3%)"
        Me.lbl_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_PNP
        '
        Me.txt_PNP.BackColor = System.Drawing.Color.White
        Me.txt_PNP.ForeColor = System.Drawing.Color.Black
        Me.txt_PNP.Location = New System.Drawing.Point(537, 288)
        Me.txt_PNP.MaxLength = 25
        Me.txt_PNP.Name = "txt_PNP"
        Me.txt_PNP.ReadOnly = True
        Me.txt_PNP.Size = New System.Drawing.Size(226, 30)
        Me.txt_PNP.TabIndex = 64
        Me.txt_PNP.Text = "Text goes here"
        '
        'lbl_PDV
        '
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_PDV.Location = New System.Drawing.Point(537, 323)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(236, 31)
        Me.lbl_PDV.TabIndex = 72
        Me.lbl_PDV.Text = "x 23,56"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_PDV
        '
        Me.txt_PDV.BackColor = System.Drawing.Color.White
        Me.txt_PDV.ForeColor = System.Drawing.Color.Black
        Me.txt_PDV.Location = New System.Drawing.Point(537, 324)
        Me.txt_PDV.MaxLength = 25
        Me.txt_PDV.Name = "txt_PDV"
        Me.txt_PDV.ReadOnly = True
        Me.txt_PDV.Size = New System.Drawing.Size(226, 30)
        Me.txt_PDV.TabIndex = 71
        Me.txt_PDV.Text = "Text goes here"
        '
        'lbl_MjestoIzdavanja
        '
        Me.lbl_MjestoIzdavanja.AutoEllipsis = True
        Me.lbl_MjestoIzdavanja.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_MjestoIzdavanja.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_MjestoIzdavanja.Location = New System.Drawing.Point(537, 363)
        Me.lbl_MjestoIzdavanja.Name = "lbl_MjestoIzdavanja"
        Me.lbl_MjestoIzdavanja.Size = New System.Drawing.Size(236, 31)
        Me.lbl_MjestoIzdavanja.TabIndex = 78
        Me.lbl_MjestoIzdavanja.Text = "x 23,56"
        Me.lbl_MjestoIzdavanja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_MjestoIzdavanja
        '
        Me.txt_MjestoIzdavanja.BackColor = System.Drawing.Color.White
        Me.txt_MjestoIzdavanja.ForeColor = System.Drawing.Color.Black
        Me.txt_MjestoIzdavanja.Location = New System.Drawing.Point(537, 364)
        Me.txt_MjestoIzdavanja.MaxLength = 25
        Me.txt_MjestoIzdavanja.Name = "txt_MjestoIzdavanja"
        Me.txt_MjestoIzdavanja.ReadOnly = True
        Me.txt_MjestoIzdavanja.Size = New System.Drawing.Size(226, 30)
        Me.txt_MjestoIzdavanja.TabIndex = 77
        Me.txt_MjestoIzdavanja.Text = "Text goes here"
        '
        'lbl_articleType_ID
        '
        Me.lbl_articleType_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_articleType_ID.Location = New System.Drawing.Point(384, 173)
        Me.lbl_articleType_ID.Name = "lbl_articleType_ID"
        Me.lbl_articleType_ID.Size = New System.Drawing.Size(10, 31)
        Me.lbl_articleType_ID.TabIndex = 45
        Me.lbl_articleType_ID.Text = "1"
        Me.lbl_articleType_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_articleType_ID.Visible = False
        '
        'lbl_drinkGroup_ID
        '
        Me.lbl_drinkGroup_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_drinkGroup_ID.Location = New System.Drawing.Point(384, 209)
        Me.lbl_drinkGroup_ID.Name = "lbl_drinkGroup_ID"
        Me.lbl_drinkGroup_ID.Size = New System.Drawing.Size(10, 31)
        Me.lbl_drinkGroup_ID.TabIndex = 50
        Me.lbl_drinkGroup_ID.Text = "1"
        Me.lbl_drinkGroup_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_drinkGroup_ID.Visible = False
        '
        'lbl_articleGroup_ID
        '
        Me.lbl_articleGroup_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_articleGroup_ID.Location = New System.Drawing.Point(384, 249)
        Me.lbl_articleGroup_ID.Name = "lbl_articleGroup_ID"
        Me.lbl_articleGroup_ID.Size = New System.Drawing.Size(10, 31)
        Me.lbl_articleGroup_ID.TabIndex = 55
        Me.lbl_articleGroup_ID.Text = "1"
        Me.lbl_articleGroup_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_articleGroup_ID.Visible = False
        '
        'lbl_PNP_ID
        '
        Me.lbl_PNP_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP_ID.Location = New System.Drawing.Point(373, 287)
        Me.lbl_PNP_ID.Name = "lbl_PNP_ID"
        Me.lbl_PNP_ID.Size = New System.Drawing.Size(10, 31)
        Me.lbl_PNP_ID.TabIndex = 61
        Me.lbl_PNP_ID.Text = "2"
        Me.lbl_PNP_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_PNP_ID.Visible = False
        '
        'lbl_PDV_ID
        '
        Me.lbl_PDV_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV_ID.Location = New System.Drawing.Point(373, 323)
        Me.lbl_PDV_ID.Name = "lbl_PDV_ID"
        Me.lbl_PDV_ID.Size = New System.Drawing.Size(10, 31)
        Me.lbl_PDV_ID.TabIndex = 68
        Me.lbl_PDV_ID.Text = "2"
        Me.lbl_PDV_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_PDV_ID.Visible = False
        '
        'lbl_MjestoIzdavanja_ID
        '
        Me.lbl_MjestoIzdavanja_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_MjestoIzdavanja_ID.Location = New System.Drawing.Point(384, 363)
        Me.lbl_MjestoIzdavanja_ID.Name = "lbl_MjestoIzdavanja_ID"
        Me.lbl_MjestoIzdavanja_ID.Size = New System.Drawing.Size(10, 31)
        Me.lbl_MjestoIzdavanja_ID.TabIndex = 75
        Me.lbl_MjestoIzdavanja_ID.Text = "1"
        Me.lbl_MjestoIzdavanja_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_MjestoIzdavanja_ID.Visible = False
        '
        'lbl_PDV_postotak
        '
        Me.lbl_PDV_postotak.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV_postotak.Location = New System.Drawing.Point(384, 323)
        Me.lbl_PDV_postotak.Name = "lbl_PDV_postotak"
        Me.lbl_PDV_postotak.Size = New System.Drawing.Size(10, 31)
        Me.lbl_PDV_postotak.TabIndex = 69
        Me.lbl_PDV_postotak.Text = "1"
        Me.lbl_PDV_postotak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_PDV_postotak.Visible = False
        '
        'lbl_PNP_postotak
        '
        Me.lbl_PNP_postotak.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP_postotak.Location = New System.Drawing.Point(384, 287)
        Me.lbl_PNP_postotak.Name = "lbl_PNP_postotak"
        Me.lbl_PNP_postotak.Size = New System.Drawing.Size(10, 31)
        Me.lbl_PNP_postotak.TabIndex = 62
        Me.lbl_PNP_postotak.Text = "1"
        Me.lbl_PNP_postotak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_PNP_postotak.Visible = False
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance5
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(752, 523)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Cancel.TabIndex = 102
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance7
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(594, 523)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance8
        Me.UltraButton_OK.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_OK.TabIndex = 101
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance9
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(125, 523)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance10
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Keyboard.TabIndex = 98
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance11
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(281, 523)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance12
        Me.UltraButton_down.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_down.TabIndex = 99
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance13
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(437, 523)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance14
        Me.UltraButton_up.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_up.TabIndex = 100
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_AutoNormativ
        '
        Me.txt_AutoNormativ.BackColor = System.Drawing.Color.White
        Me.txt_AutoNormativ.ForeColor = System.Drawing.Color.Black
        Me.txt_AutoNormativ.Location = New System.Drawing.Point(710, 476)
        Me.txt_AutoNormativ.MaxLength = 1
        Me.txt_AutoNormativ.Name = "txt_AutoNormativ"
        Me.txt_AutoNormativ.Size = New System.Drawing.Size(53, 30)
        Me.txt_AutoNormativ.TabIndex = 94
        Me.txt_AutoNormativ.Text = "D"
        '
        'UltraButton_MjestoIzdavanja_Clear
        '
        Me.UltraButton_MjestoIzdavanja_Clear.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance47.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_MjestoIzdavanja_Clear.Appearance = Appearance15
        Me.UltraButton_MjestoIzdavanja_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_MjestoIzdavanja_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_MjestoIzdavanja_Clear.Location = New System.Drawing.Point(842, 363)
        Me.UltraButton_MjestoIzdavanja_Clear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_MjestoIzdavanja_Clear.Name = "UltraButton_MjestoIzdavanja_Clear"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_MjestoIzdavanja_Clear.PressedAppearance = Appearance16
        Me.UltraButton_MjestoIzdavanja_Clear.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_MjestoIzdavanja_Clear.TabIndex = 80
        Me.UltraButton_MjestoIzdavanja_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_MjestoIzdavanja_Select
        '
        Me.UltraButton_MjestoIzdavanja_Select.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_MjestoIzdavanja_Select.Appearance = Appearance17
        Me.UltraButton_MjestoIzdavanja_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_MjestoIzdavanja_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_MjestoIzdavanja_Select.Location = New System.Drawing.Point(776, 363)
        Me.UltraButton_MjestoIzdavanja_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_MjestoIzdavanja_Select.Name = "UltraButton_MjestoIzdavanja_Select"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_MjestoIzdavanja_Select.PressedAppearance = Appearance18
        Me.UltraButton_MjestoIzdavanja_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_MjestoIzdavanja_Select.TabIndex = 79
        Me.UltraButton_MjestoIzdavanja_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Grupa_PDV_Clear
        '
        Me.UltraButton_Grupa_PDV_Clear.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Grupa_PDV_Clear.Appearance = Appearance19
        Me.UltraButton_Grupa_PDV_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Grupa_PDV_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Grupa_PDV_Clear.Location = New System.Drawing.Point(842, 323)
        Me.UltraButton_Grupa_PDV_Clear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Grupa_PDV_Clear.Name = "UltraButton_Grupa_PDV_Clear"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Grupa_PDV_Clear.PressedAppearance = Appearance20
        Me.UltraButton_Grupa_PDV_Clear.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Grupa_PDV_Clear.TabIndex = 74
        Me.UltraButton_Grupa_PDV_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Grupa_PDV_Select
        '
        Me.UltraButton_Grupa_PDV_Select.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.White
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Grupa_PDV_Select.Appearance = Appearance21
        Me.UltraButton_Grupa_PDV_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Grupa_PDV_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Grupa_PDV_Select.Location = New System.Drawing.Point(776, 323)
        Me.UltraButton_Grupa_PDV_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Grupa_PDV_Select.Name = "UltraButton_Grupa_PDV_Select"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Grupa_PDV_Select.PressedAppearance = Appearance22
        Me.UltraButton_Grupa_PDV_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Grupa_PDV_Select.TabIndex = 73
        Me.UltraButton_Grupa_PDV_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Grupa_PNP_Clear
        '
        Me.UltraButton_Grupa_PNP_Clear.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Grupa_PNP_Clear.Appearance = Appearance23
        Me.UltraButton_Grupa_PNP_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Grupa_PNP_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Grupa_PNP_Clear.Location = New System.Drawing.Point(842, 287)
        Me.UltraButton_Grupa_PNP_Clear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Grupa_PNP_Clear.Name = "UltraButton_Grupa_PNP_Clear"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Grupa_PNP_Clear.PressedAppearance = Appearance24
        Me.UltraButton_Grupa_PNP_Clear.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Grupa_PNP_Clear.TabIndex = 67
        Me.UltraButton_Grupa_PNP_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Grupa_PNP_Select
        '
        Me.UltraButton_Grupa_PNP_Select.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Grupa_PNP_Select.Appearance = Appearance25
        Me.UltraButton_Grupa_PNP_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Grupa_PNP_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Grupa_PNP_Select.Location = New System.Drawing.Point(776, 287)
        Me.UltraButton_Grupa_PNP_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Grupa_PNP_Select.Name = "UltraButton_Grupa_PNP_Select"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Grupa_PNP_Select.PressedAppearance = Appearance26
        Me.UltraButton_Grupa_PNP_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Grupa_PNP_Select.TabIndex = 66
        Me.UltraButton_Grupa_PNP_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Grupa_Artikala_Clear
        '
        Me.UltraButton_Grupa_Artikala_Clear.AcceptsFocus = False
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.White
        Appearance27.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Grupa_Artikala_Clear.Appearance = Appearance27
        Me.UltraButton_Grupa_Artikala_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Grupa_Artikala_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Grupa_Artikala_Clear.Location = New System.Drawing.Point(842, 249)
        Me.UltraButton_Grupa_Artikala_Clear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Grupa_Artikala_Clear.Name = "UltraButton_Grupa_Artikala_Clear"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Grupa_Artikala_Clear.PressedAppearance = Appearance28
        Me.UltraButton_Grupa_Artikala_Clear.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Grupa_Artikala_Clear.TabIndex = 60
        Me.UltraButton_Grupa_Artikala_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Grupa_Artikala_Select
        '
        Me.UltraButton_Grupa_Artikala_Select.AcceptsFocus = False
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance29.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Grupa_Artikala_Select.Appearance = Appearance29
        Me.UltraButton_Grupa_Artikala_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Grupa_Artikala_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Grupa_Artikala_Select.Location = New System.Drawing.Point(776, 249)
        Me.UltraButton_Grupa_Artikala_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Grupa_Artikala_Select.Name = "UltraButton_Grupa_Artikala_Select"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Grupa_Artikala_Select.PressedAppearance = Appearance30
        Me.UltraButton_Grupa_Artikala_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Grupa_Artikala_Select.TabIndex = 59
        Me.UltraButton_Grupa_Artikala_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Grupa_Pica_Select
        '
        Me.UltraButton_Grupa_Pica_Select.AcceptsFocus = False
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.ForeColor = System.Drawing.Color.White
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Grupa_Pica_Select.Appearance = Appearance31
        Me.UltraButton_Grupa_Pica_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Grupa_Pica_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Grupa_Pica_Select.Location = New System.Drawing.Point(776, 209)
        Me.UltraButton_Grupa_Pica_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Grupa_Pica_Select.Name = "UltraButton_Grupa_Pica_Select"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Grupa_Pica_Select.PressedAppearance = Appearance32
        Me.UltraButton_Grupa_Pica_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Grupa_Pica_Select.TabIndex = 54
        Me.UltraButton_Grupa_Pica_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Vrsta_Artikala_Select
        '
        Me.UltraButton_Vrsta_Artikala_Select.AcceptsFocus = False
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.White
        Appearance33.Image = CType(resources.GetObject("Appearance59.Image"), Object)
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Vrsta_Artikala_Select.Appearance = Appearance33
        Me.UltraButton_Vrsta_Artikala_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Vrsta_Artikala_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Vrsta_Artikala_Select.Location = New System.Drawing.Point(776, 173)
        Me.UltraButton_Vrsta_Artikala_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Vrsta_Artikala_Select.Name = "UltraButton_Vrsta_Artikala_Select"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Vrsta_Artikala_Select.PressedAppearance = Appearance34
        Me.UltraButton_Vrsta_Artikala_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Vrsta_Artikala_Select.TabIndex = 49
        Me.UltraButton_Vrsta_Artikala_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat14
        '
        Me.lbl_stat14.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat14.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat14.Location = New System.Drawing.Point(10, 135)
        Me.lbl_stat14.Name = "lbl_stat14"
        Me.lbl_stat14.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat14.TabIndex = 11
        Me.lbl_stat14.Text = "xBar code:"
        Me.lbl_stat14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_barcode
        '
        Me.lbl_barcode.AutoEllipsis = True
        Me.lbl_barcode.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_barcode.Location = New System.Drawing.Point(152, 135)
        Me.lbl_barcode.Name = "lbl_barcode"
        Me.lbl_barcode.Size = New System.Drawing.Size(216, 31)
        Me.lbl_barcode.TabIndex = 13
        Me.lbl_barcode.Text = "x 002345"
        Me.lbl_barcode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_barcode
        '
        Me.txt_barcode.BackColor = System.Drawing.Color.White
        Me.txt_barcode.ForeColor = System.Drawing.Color.Black
        Me.txt_barcode.Location = New System.Drawing.Point(152, 136)
        Me.txt_barcode.MaxLength = 30
        Me.txt_barcode.Name = "txt_barcode"
        Me.txt_barcode.Size = New System.Drawing.Size(206, 30)
        Me.txt_barcode.TabIndex = 12
        Me.txt_barcode.Text = "Text goes here"
        Me.txt_barcode.Visible = False
        '
        'txt_artikal_aktivan
        '
        Me.txt_artikal_aktivan.BackColor = System.Drawing.Color.White
        Me.txt_artikal_aktivan.ForeColor = System.Drawing.Color.Black
        Me.txt_artikal_aktivan.Location = New System.Drawing.Point(152, 63)
        Me.txt_artikal_aktivan.MaxLength = 1
        Me.txt_artikal_aktivan.Name = "txt_artikal_aktivan"
        Me.txt_artikal_aktivan.Size = New System.Drawing.Size(53, 30)
        Me.txt_artikal_aktivan.TabIndex = 5
        Me.txt_artikal_aktivan.Text = "D"
        '
        'UltraButton_artikal_aktivan_NE
        '
        Me.UltraButton_artikal_aktivan_NE.AcceptsFocus = False
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_artikal_aktivan_NE.Appearance = Appearance35
        Me.UltraButton_artikal_aktivan_NE.Location = New System.Drawing.Point(286, 62)
        Me.UltraButton_artikal_aktivan_NE.Name = "UltraButton_artikal_aktivan_NE"
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_artikal_aktivan_NE.PressedAppearance = Appearance36
        Me.UltraButton_artikal_aktivan_NE.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_artikal_aktivan_NE.TabIndex = 7
        Me.UltraButton_artikal_aktivan_NE.Text = "x NE"
        Me.UltraButton_artikal_aktivan_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_artikal_aktivan_NE.Visible = False
        '
        'UltraButton_artikal_aktivan_DA
        '
        Me.UltraButton_artikal_aktivan_DA.AcceptsFocus = False
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_artikal_aktivan_DA.Appearance = Appearance37
        Me.UltraButton_artikal_aktivan_DA.Location = New System.Drawing.Point(217, 62)
        Me.UltraButton_artikal_aktivan_DA.Name = "UltraButton_artikal_aktivan_DA"
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_artikal_aktivan_DA.PressedAppearance = Appearance38
        Me.UltraButton_artikal_aktivan_DA.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_artikal_aktivan_DA.TabIndex = 6
        Me.UltraButton_artikal_aktivan_DA.Text = "x DA"
        Me.UltraButton_artikal_aktivan_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_artikal_aktivan_DA.Visible = False
        '
        'lbl_stat13
        '
        Me.lbl_stat13.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat13.Location = New System.Drawing.Point(10, 63)
        Me.lbl_stat13.Name = "lbl_stat13"
        Me.lbl_stat13.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat13.TabIndex = 3
        Me.lbl_stat13.Text = "xArtikal aktivan:"
        Me.lbl_stat13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_artikal_aktivan
        '
        Me.lbl_artikal_aktivan.AutoEllipsis = True
        Me.lbl_artikal_aktivan.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_artikal_aktivan.Location = New System.Drawing.Point(152, 62)
        Me.lbl_artikal_aktivan.Name = "lbl_artikal_aktivan"
        Me.lbl_artikal_aktivan.Size = New System.Drawing.Size(60, 31)
        Me.lbl_artikal_aktivan.TabIndex = 4
        Me.lbl_artikal_aktivan.Text = "xDA"
        Me.lbl_artikal_aktivan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat15
        '
        Me.lbl_stat15.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat15.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat15.Location = New System.Drawing.Point(10, 331)
        Me.lbl_stat15.Name = "lbl_stat15"
        Me.lbl_stat15.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat15.TabIndex = 26
        Me.lbl_stat15.Text = "xOpis artikla:"
        Me.lbl_stat15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_opis
        '
        Me.txt_opis.BackColor = System.Drawing.Color.White
        Me.txt_opis.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_opis.ForeColor = System.Drawing.Color.Black
        Me.txt_opis.Location = New System.Drawing.Point(152, 335)
        Me.txt_opis.MaxLength = 300
        Me.txt_opis.Multiline = True
        Me.txt_opis.Name = "txt_opis"
        Me.txt_opis.Size = New System.Drawing.Size(206, 66)
        Me.txt_opis.TabIndex = 27
        Me.txt_opis.Text = "Text goes here"
        '
        'lbl_opis
        '
        Me.lbl_opis.AutoEllipsis = True
        Me.lbl_opis.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_opis.Location = New System.Drawing.Point(153, 335)
        Me.lbl_opis.Name = "lbl_opis"
        Me.lbl_opis.Size = New System.Drawing.Size(215, 87)
        Me.lbl_opis.TabIndex = 29
        Me.lbl_opis.Text = "x Description goes here"
        '
        'Barcode_RacunNr
        '
        Me.Barcode_RacunNr.BackColor = System.Drawing.Color.White
        Me.Barcode_RacunNr.BarcodeHeightInch = New Decimal(New Integer() {406, 0, 0, 196608})
        Me.Barcode_RacunNr.BarcodeHeightMilli = New Decimal(New Integer() {10319, 0, 0, 196608})
        Me.Barcode_RacunNr.BarcodeWidthInch = New Decimal(New Integer() {125, 0, 0, 131072})
        Me.Barcode_RacunNr.BarcodeWidthMilli = New Decimal(New Integer() {3175, 0, 0, 131072})
        Me.Barcode_RacunNr.BarRatio = 3.0R
        Me.Barcode_RacunNr.BoundaryZoneX = 100
        Me.Barcode_RacunNr.BoundaryZoneXInch = New Decimal(New Integer() {69, 0, 0, 196608})
        Me.Barcode_RacunNr.BoundaryZoneXMilli = New Decimal(New Integer() {1764, 0, 0, 196608})
        Me.Barcode_RacunNr.BoundaryZoneY = 50
        Me.Barcode_RacunNr.BoundaryZoneYInch = New Decimal(New Integer() {35, 0, 0, 196608})
        Me.Barcode_RacunNr.BoundaryZoneYMilli = New Decimal(New Integer() {882, 0, 0, 196608})
        Me.Barcode_RacunNr.DisplayText = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeDisplayText.No
        Me.Barcode_RacunNr.Enabled = False
        Me.Barcode_RacunNr.ForeColor = System.Drawing.Color.Black
        Me.Barcode_RacunNr.Location = New System.Drawing.Point(780, 9)
        Me.Barcode_RacunNr.Margin = New System.Windows.Forms.Padding(8, 9, 8, 9)
        Me.Barcode_RacunNr.Name = "Barcode_RacunNr"
        Me.Barcode_RacunNr.NarrowBarWidthInch = New Decimal(New Integer() {14, 0, 0, 196608})
        Me.Barcode_RacunNr.NarrowBarWidthMilli = New Decimal(New Integer() {353, 0, 0, 196608})
        Me.Barcode_RacunNr.PreviousRotation = TechnoRiver.BarcodeDeveloper.BarcodeControl.BarcodeRotation.None
        Me.Barcode_RacunNr.Size = New System.Drawing.Size(120, 39)
        Me.Barcode_RacunNr.TabIndex = 103
        Me.Barcode_RacunNr.TextDistanceInch = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Barcode_RacunNr.TextDistanceMilli = New Decimal(New Integer() {0, 0, 0, 0})
        Me.Barcode_RacunNr.TextFilter = Nothing
        Me.Barcode_RacunNr.Visible = False
        '
        'picbox_barcode_empty
        '
        Me.picbox_barcode_empty.Image = Global.ZalnoNor.My.Resources.Resources.img_barcode_empty_170_x_46
        Me.picbox_barcode_empty.Location = New System.Drawing.Point(780, 9)
        Me.picbox_barcode_empty.Name = "picbox_barcode_empty"
        Me.picbox_barcode_empty.Size = New System.Drawing.Size(120, 39)
        Me.picbox_barcode_empty.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_barcode_empty.TabIndex = 84
        Me.picbox_barcode_empty.TabStop = False
        Me.picbox_barcode_empty.Visible = False
        '
        'UltraButton_index_color_Clear
        '
        Me.UltraButton_index_color_Clear.AcceptsFocus = False
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.White
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_index_color_Clear.Appearance = Appearance39
        Me.UltraButton_index_color_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_index_color_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_index_color_Clear.Location = New System.Drawing.Point(842, 401)
        Me.UltraButton_index_color_Clear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_index_color_Clear.Name = "UltraButton_index_color_Clear"
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_index_color_Clear.PressedAppearance = Appearance40
        Me.UltraButton_index_color_Clear.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_index_color_Clear.TabIndex = 87
        Me.UltraButton_index_color_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_index_color_Select
        '
        Me.UltraButton_index_color_Select.AcceptsFocus = False
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.White
        Appearance41.Image = CType(resources.GetObject("Appearance55.Image"), Object)
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_index_color_Select.Appearance = Appearance41
        Me.UltraButton_index_color_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_index_color_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_index_color_Select.Location = New System.Drawing.Point(776, 401)
        Me.UltraButton_index_color_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_index_color_Select.Name = "UltraButton_index_color_Select"
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_index_color_Select.PressedAppearance = Appearance42
        Me.UltraButton_index_color_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_index_color_Select.TabIndex = 86
        Me.UltraButton_index_color_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_index_color
        '
        Me.txt_index_color.BackColor = System.Drawing.Color.White
        Me.txt_index_color.ForeColor = System.Drawing.Color.Black
        Me.txt_index_color.Location = New System.Drawing.Point(574, 402)
        Me.txt_index_color.MaxLength = 25
        Me.txt_index_color.Name = "txt_index_color"
        Me.txt_index_color.ReadOnly = True
        Me.txt_index_color.Size = New System.Drawing.Size(189, 30)
        Me.txt_index_color.TabIndex = 84
        Me.txt_index_color.Text = "Text goes here"
        '
        'lbl_index_color
        '
        Me.lbl_index_color.AutoEllipsis = True
        Me.lbl_index_color.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_index_color.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_index_color.Location = New System.Drawing.Point(574, 401)
        Me.lbl_index_color.Name = "lbl_index_color"
        Me.lbl_index_color.Size = New System.Drawing.Size(199, 31)
        Me.lbl_index_color.TabIndex = 85
        Me.lbl_index_color.Text = "x 23,56"
        Me.lbl_index_color.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat18
        '
        Me.lbl_stat18.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_stat18.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat18.Location = New System.Drawing.Point(395, 401)
        Me.lbl_stat18.Name = "lbl_stat18"
        Me.lbl_stat18.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat18.TabIndex = 82
        Me.lbl_stat18.Text = "xBoja botuna:"
        Me.lbl_stat18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_index_size_Select
        '
        Me.UltraButton_index_size_Select.AcceptsFocus = False
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.ForeColor = System.Drawing.Color.White
        Appearance43.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance43.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_index_size_Select.Appearance = Appearance43
        Me.UltraButton_index_size_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_index_size_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_index_size_Select.Location = New System.Drawing.Point(776, 435)
        Me.UltraButton_index_size_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_index_size_Select.Name = "UltraButton_index_size_Select"
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_index_size_Select.PressedAppearance = Appearance44
        Me.UltraButton_index_size_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_index_size_Select.TabIndex = 91
        Me.UltraButton_index_size_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_index_size
        '
        Me.txt_index_size.BackColor = System.Drawing.Color.White
        Me.txt_index_size.ForeColor = System.Drawing.Color.Black
        Me.txt_index_size.Location = New System.Drawing.Point(537, 436)
        Me.txt_index_size.MaxLength = 25
        Me.txt_index_size.Name = "txt_index_size"
        Me.txt_index_size.ReadOnly = True
        Me.txt_index_size.Size = New System.Drawing.Size(226, 30)
        Me.txt_index_size.TabIndex = 90
        Me.txt_index_size.Text = "Text goes here"
        '
        'lbl_index_size
        '
        Me.lbl_index_size.AutoEllipsis = True
        Me.lbl_index_size.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_index_size.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_index_size.Location = New System.Drawing.Point(537, 435)
        Me.lbl_index_size.Name = "lbl_index_size"
        Me.lbl_index_size.Size = New System.Drawing.Size(236, 31)
        Me.lbl_index_size.TabIndex = 92
        Me.lbl_index_size.Text = "x 23,56"
        Me.lbl_index_size.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat19
        '
        Me.lbl_stat19.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_stat19.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat19.Location = New System.Drawing.Point(395, 435)
        Me.lbl_stat19.Name = "lbl_stat19"
        Me.lbl_stat19.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat19.TabIndex = 89
        Me.lbl_stat19.Text = "xVelicina botuna:"
        Me.lbl_stat19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_index_color_nr
        '
        Me.lbl_index_color_nr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_index_color_nr.Location = New System.Drawing.Point(384, 401)
        Me.lbl_index_color_nr.Name = "lbl_index_color_nr"
        Me.lbl_index_color_nr.Size = New System.Drawing.Size(10, 31)
        Me.lbl_index_color_nr.TabIndex = 81
        Me.lbl_index_color_nr.Text = "1"
        Me.lbl_index_color_nr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_index_color_nr.Visible = False
        '
        'lbl_index_size_nr
        '
        Me.lbl_index_size_nr.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_index_size_nr.Location = New System.Drawing.Point(384, 435)
        Me.lbl_index_size_nr.Name = "lbl_index_size_nr"
        Me.lbl_index_size_nr.Size = New System.Drawing.Size(10, 31)
        Me.lbl_index_size_nr.TabIndex = 88
        Me.lbl_index_size_nr.Text = "1"
        Me.lbl_index_size_nr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_index_size_nr.Visible = False
        '
        'UltraButton_index_size_Clear
        '
        Me.UltraButton_index_size_Clear.AcceptsFocus = False
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.White
        Appearance45.Image = CType(resources.GetObject("Appearance51.Image"), Object)
        Appearance45.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance45.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_index_size_Clear.Appearance = Appearance45
        Me.UltraButton_index_size_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_index_size_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_index_size_Clear.Location = New System.Drawing.Point(842, 435)
        Me.UltraButton_index_size_Clear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_index_size_Clear.Name = "UltraButton_index_size_Clear"
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_index_size_Clear.PressedAppearance = Appearance46
        Me.UltraButton_index_size_Clear.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_index_size_Clear.TabIndex = 92
        Me.UltraButton_index_size_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_JMJ_Select
        '
        Me.UltraButton_JMJ_Select.AcceptsFocus = False
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.ForeColor = System.Drawing.Color.White
        Appearance47.Image = CType(resources.GetObject("Appearance53.Image"), Object)
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance47.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_JMJ_Select.Appearance = Appearance47
        Me.UltraButton_JMJ_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_JMJ_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_JMJ_Select.Location = New System.Drawing.Point(776, 102)
        Me.UltraButton_JMJ_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_JMJ_Select.Name = "UltraButton_JMJ_Select"
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_JMJ_Select.PressedAppearance = Appearance48
        Me.UltraButton_JMJ_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_JMJ_Select.TabIndex = 39
        Me.UltraButton_JMJ_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat20
        '
        Me.lbl_stat20.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat20.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat20.Location = New System.Drawing.Point(10, 424)
        Me.lbl_stat20.Name = "lbl_stat20"
        Me.lbl_stat20.Size = New System.Drawing.Size(141, 50)
        Me.lbl_stat20.TabIndex = 28
        Me.lbl_stat20.Text = "xTouch Screen grupe:"
        '
        'lbl_TouchScreenGrupe
        '
        Me.lbl_TouchScreenGrupe.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl_TouchScreenGrupe.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TouchScreenGrupe.ForeColor = System.Drawing.Color.White
        Me.lbl_TouchScreenGrupe.Location = New System.Drawing.Point(152, 423)
        Me.lbl_TouchScreenGrupe.Name = "lbl_TouchScreenGrupe"
        Me.lbl_TouchScreenGrupe.Size = New System.Drawing.Size(156, 78)
        Me.lbl_TouchScreenGrupe.TabIndex = 29
        Me.lbl_TouchScreenGrupe.Text = "xTouch Screen grupe:"
        '
        'UltraButton_TSGroup_Select
        '
        Me.UltraButton_TSGroup_Select.AcceptsFocus = False
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.White
        Appearance49.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        Appearance49.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance49.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_TSGroup_Select.Appearance = Appearance49
        Me.UltraButton_TSGroup_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_TSGroup_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_TSGroup_Select.Location = New System.Drawing.Point(310, 421)
        Me.UltraButton_TSGroup_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_TSGroup_Select.Name = "UltraButton_TSGroup_Select"
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_TSGroup_Select.PressedAppearance = Appearance50
        Me.UltraButton_TSGroup_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_TSGroup_Select.TabIndex = 30
        Me.UltraButton_TSGroup_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_priceWithDiscount_2
        '
        Me.txt_priceWithDiscount_2.BackColor = System.Drawing.Color.White
        Me.txt_priceWithDiscount_2.ForeColor = System.Drawing.Color.Black
        Me.txt_priceWithDiscount_2.Location = New System.Drawing.Point(152, 253)
        Me.txt_priceWithDiscount_2.MaxLength = 7
        Me.txt_priceWithDiscount_2.Name = "txt_priceWithDiscount_2"
        Me.txt_priceWithDiscount_2.Size = New System.Drawing.Size(206, 30)
        Me.txt_priceWithDiscount_2.TabIndex = 21
        Me.txt_priceWithDiscount_2.Text = "Text goes here"
        '
        'lbl_stat22
        '
        Me.lbl_stat22.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat22.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat22.Location = New System.Drawing.Point(10, 251)
        Me.lbl_stat22.Name = "lbl_stat22"
        Me.lbl_stat22.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat22.TabIndex = 20
        Me.lbl_stat22.Text = "xPopustna cijena 2:"
        Me.lbl_stat22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_priceWithDiscount_2
        '
        Me.lbl_priceWithDiscount_2.AutoEllipsis = True
        Me.lbl_priceWithDiscount_2.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_priceWithDiscount_2.Location = New System.Drawing.Point(152, 251)
        Me.lbl_priceWithDiscount_2.Name = "lbl_priceWithDiscount_2"
        Me.lbl_priceWithDiscount_2.Size = New System.Drawing.Size(216, 31)
        Me.lbl_priceWithDiscount_2.TabIndex = 22
        Me.lbl_priceWithDiscount_2.Text = "1234567890"
        Me.lbl_priceWithDiscount_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_priceWithDiscount_3
        '
        Me.txt_priceWithDiscount_3.BackColor = System.Drawing.Color.White
        Me.txt_priceWithDiscount_3.ForeColor = System.Drawing.Color.Black
        Me.txt_priceWithDiscount_3.Location = New System.Drawing.Point(152, 289)
        Me.txt_priceWithDiscount_3.MaxLength = 7
        Me.txt_priceWithDiscount_3.Name = "txt_priceWithDiscount_3"
        Me.txt_priceWithDiscount_3.Size = New System.Drawing.Size(206, 30)
        Me.txt_priceWithDiscount_3.TabIndex = 24
        Me.txt_priceWithDiscount_3.Text = "Text goes here"
        '
        'lbl_stat23
        '
        Me.lbl_stat23.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat23.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat23.Location = New System.Drawing.Point(10, 287)
        Me.lbl_stat23.Name = "lbl_stat23"
        Me.lbl_stat23.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat23.TabIndex = 23
        Me.lbl_stat23.Text = "xPopustna cijena 3:"
        Me.lbl_stat23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_priceWithDiscount_3
        '
        Me.lbl_priceWithDiscount_3.AutoEllipsis = True
        Me.lbl_priceWithDiscount_3.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_priceWithDiscount_3.Location = New System.Drawing.Point(152, 287)
        Me.lbl_priceWithDiscount_3.Name = "lbl_priceWithDiscount_3"
        Me.lbl_priceWithDiscount_3.Size = New System.Drawing.Size(216, 31)
        Me.lbl_priceWithDiscount_3.TabIndex = 25
        Me.lbl_priceWithDiscount_3.Text = "1234567890"
        Me.lbl_priceWithDiscount_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_index_color_color
        '
        Me.lbl_index_color_color.BackColor = System.Drawing.Color.Silver
        Me.lbl_index_color_color.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_index_color_color.Location = New System.Drawing.Point(538, 399)
        Me.lbl_index_color_color.Name = "lbl_index_color_color"
        Me.lbl_index_color_color.Size = New System.Drawing.Size(33, 33)
        Me.lbl_index_color_color.TabIndex = 83
        Me.lbl_index_color_color.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Select_Type
        '
        Me.UltraButton_Select_Type.AcceptsFocus = False
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.ForeColor = System.Drawing.Color.White
        Appearance51.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance51.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance51.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Type.Appearance = Appearance51
        Me.UltraButton_Select_Type.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Type.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Type.Location = New System.Drawing.Point(776, 140)
        Me.UltraButton_Select_Type.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Select_Type.Name = "UltraButton_Select_Type"
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Type.PressedAppearance = Appearance52
        Me.UltraButton_Select_Type.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Select_Type.TabIndex = 44
        Me.UltraButton_Select_Type.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_Type_index
        '
        Me.lbl_Type_index.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Type_index.Location = New System.Drawing.Point(384, 140)
        Me.lbl_Type_index.Name = "lbl_Type_index"
        Me.lbl_Type_index.Size = New System.Drawing.Size(10, 31)
        Me.lbl_Type_index.TabIndex = 40
        Me.lbl_Type_index.Text = "1"
        Me.lbl_Type_index.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_Type_index.Visible = False
        '
        'txt_Type
        '
        Me.txt_Type.BackColor = System.Drawing.Color.White
        Me.txt_Type.ForeColor = System.Drawing.Color.Black
        Me.txt_Type.Location = New System.Drawing.Point(537, 141)
        Me.txt_Type.MaxLength = 25
        Me.txt_Type.Name = "txt_Type"
        Me.txt_Type.ReadOnly = True
        Me.txt_Type.Size = New System.Drawing.Size(226, 30)
        Me.txt_Type.TabIndex = 42
        Me.txt_Type.Text = "Text goes here"
        '
        'lbl_Type
        '
        Me.lbl_Type.AutoEllipsis = True
        Me.lbl_Type.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Type.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_Type.Location = New System.Drawing.Point(537, 140)
        Me.lbl_Type.Name = "lbl_Type"
        Me.lbl_Type.Size = New System.Drawing.Size(236, 31)
        Me.lbl_Type.TabIndex = 43
        Me.lbl_Type.Text = "x 23,56"
        Me.lbl_Type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat24
        '
        Me.lbl_stat24.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat24.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat24.Location = New System.Drawing.Point(395, 140)
        Me.lbl_stat24.Name = "lbl_stat24"
        Me.lbl_stat24.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat24.TabIndex = 41
        Me.lbl_stat24.Text = "xTip artikla:"
        Me.lbl_stat24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Sifra_KPD_Clear
        '
        Me.UltraButton_Sifra_KPD_Clear.AcceptsFocus = False
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.ForeColor = System.Drawing.Color.White
        Appearance53.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Appearance53.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance53.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Sifra_KPD_Clear.Appearance = Appearance53
        Me.UltraButton_Sifra_KPD_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Sifra_KPD_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Sifra_KPD_Clear.Location = New System.Drawing.Point(842, 63)
        Me.UltraButton_Sifra_KPD_Clear.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Sifra_KPD_Clear.Name = "UltraButton_Sifra_KPD_Clear"
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Sifra_KPD_Clear.PressedAppearance = Appearance54
        Me.UltraButton_Sifra_KPD_Clear.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Sifra_KPD_Clear.TabIndex = 35
        Me.UltraButton_Sifra_KPD_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Sifra_KPD_Select
        '
        Me.UltraButton_Sifra_KPD_Select.AcceptsFocus = False
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.White
        Appearance55.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Appearance55.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance55.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Sifra_KPD_Select.Appearance = Appearance55
        Me.UltraButton_Sifra_KPD_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Sifra_KPD_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Sifra_KPD_Select.Location = New System.Drawing.Point(776, 63)
        Me.UltraButton_Sifra_KPD_Select.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_Sifra_KPD_Select.Name = "UltraButton_Sifra_KPD_Select"
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Sifra_KPD_Select.PressedAppearance = Appearance56
        Me.UltraButton_Sifra_KPD_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Sifra_KPD_Select.TabIndex = 34
        Me.UltraButton_Sifra_KPD_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_sifra_kpd
        '
        Me.txt_sifra_kpd.BackColor = System.Drawing.Color.White
        Me.txt_sifra_kpd.ForeColor = System.Drawing.Color.Black
        Me.txt_sifra_kpd.Location = New System.Drawing.Point(537, 64)
        Me.txt_sifra_kpd.MaxLength = 25
        Me.txt_sifra_kpd.Name = "txt_sifra_kpd"
        Me.txt_sifra_kpd.ReadOnly = True
        Me.txt_sifra_kpd.Size = New System.Drawing.Size(226, 30)
        Me.txt_sifra_kpd.TabIndex = 32
        Me.txt_sifra_kpd.Text = "Text goes here"
        '
        'lbl_sifra_kpd
        '
        Me.lbl_sifra_kpd.AutoEllipsis = True
        Me.lbl_sifra_kpd.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sifra_kpd.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_sifra_kpd.Location = New System.Drawing.Point(537, 63)
        Me.lbl_sifra_kpd.Name = "lbl_sifra_kpd"
        Me.lbl_sifra_kpd.Size = New System.Drawing.Size(236, 31)
        Me.lbl_sifra_kpd.TabIndex = 33
        Me.lbl_sifra_kpd.Text = "x 23,56"
        Me.lbl_sifra_kpd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat25
        '
        Me.lbl_stat25.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat25.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat25.Location = New System.Drawing.Point(395, 63)
        Me.lbl_stat25.Name = "lbl_stat25"
        Me.lbl_stat25.Size = New System.Drawing.Size(141, 31)
        Me.lbl_stat25.TabIndex = 31
        Me.lbl_stat25.Text = "xKPD sifra:"
        Me.lbl_stat25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV_type
        '
        Me.lbl_PDV_type.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV_type.Location = New System.Drawing.Point(363, 323)
        Me.lbl_PDV_type.Name = "lbl_PDV_type"
        Me.lbl_PDV_type.Size = New System.Drawing.Size(10, 31)
        Me.lbl_PDV_type.TabIndex = 104
        Me.lbl_PDV_type.Text = "2"
        Me.lbl_PDV_type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_PDV_type.Visible = False
        '
        'frm_Osnovno_ARTIKLI_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(910, 602)
        Me.Controls.Add(Me.lbl_PDV_type)
        Me.Controls.Add(Me.UltraButton_Sifra_KPD_Clear)
        Me.Controls.Add(Me.UltraButton_Sifra_KPD_Select)
        Me.Controls.Add(Me.txt_sifra_kpd)
        Me.Controls.Add(Me.lbl_sifra_kpd)
        Me.Controls.Add(Me.lbl_stat25)
        Me.Controls.Add(Me.UltraButton_Select_Type)
        Me.Controls.Add(Me.lbl_Type_index)
        Me.Controls.Add(Me.txt_Type)
        Me.Controls.Add(Me.lbl_Type)
        Me.Controls.Add(Me.lbl_stat24)
        Me.Controls.Add(Me.txt_opis)
        Me.Controls.Add(Me.lbl_index_color_color)
        Me.Controls.Add(Me.txt_priceWithDiscount_3)
        Me.Controls.Add(Me.lbl_stat23)
        Me.Controls.Add(Me.lbl_priceWithDiscount_3)
        Me.Controls.Add(Me.txt_priceWithDiscount_2)
        Me.Controls.Add(Me.lbl_stat22)
        Me.Controls.Add(Me.lbl_priceWithDiscount_2)
        Me.Controls.Add(Me.UltraButton_TSGroup_Select)
        Me.Controls.Add(Me.lbl_stat20)
        Me.Controls.Add(Me.UltraButton_JMJ_Select)
        Me.Controls.Add(Me.UltraButton_index_size_Clear)
        Me.Controls.Add(Me.lbl_index_size_nr)
        Me.Controls.Add(Me.lbl_index_color_nr)
        Me.Controls.Add(Me.UltraButton_index_size_Select)
        Me.Controls.Add(Me.txt_index_size)
        Me.Controls.Add(Me.lbl_index_size)
        Me.Controls.Add(Me.lbl_stat19)
        Me.Controls.Add(Me.UltraButton_index_color_Clear)
        Me.Controls.Add(Me.UltraButton_index_color_Select)
        Me.Controls.Add(Me.txt_index_color)
        Me.Controls.Add(Me.lbl_index_color)
        Me.Controls.Add(Me.lbl_stat18)
        Me.Controls.Add(Me.lbl_stat15)
        Me.Controls.Add(Me.UltraButton_artikal_aktivan_NE)
        Me.Controls.Add(Me.UltraButton_artikal_aktivan_DA)
        Me.Controls.Add(Me.lbl_stat13)
        Me.Controls.Add(Me.txt_PNP)
        Me.Controls.Add(Me.lbl_PNP)
        Me.Controls.Add(Me.txt_barcode)
        Me.Controls.Add(Me.lbl_barcode)
        Me.Controls.Add(Me.lbl_stat14)
        Me.Controls.Add(Me.UltraButton_Vrsta_Artikala_Select)
        Me.Controls.Add(Me.UltraButton_Grupa_Pica_Select)
        Me.Controls.Add(Me.UltraButton_Grupa_Artikala_Clear)
        Me.Controls.Add(Me.UltraButton_Grupa_Artikala_Select)
        Me.Controls.Add(Me.UltraButton_Grupa_PNP_Clear)
        Me.Controls.Add(Me.UltraButton_Grupa_PNP_Select)
        Me.Controls.Add(Me.UltraButton_Grupa_PDV_Clear)
        Me.Controls.Add(Me.UltraButton_Grupa_PDV_Select)
        Me.Controls.Add(Me.UltraButton_MjestoIzdavanja_Clear)
        Me.Controls.Add(Me.UltraButton_MjestoIzdavanja_Select)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_PNP_postotak)
        Me.Controls.Add(Me.lbl_PDV_postotak)
        Me.Controls.Add(Me.lab_opt_F)
        Me.Controls.Add(Me.lbl_MjestoIzdavanja_ID)
        Me.Controls.Add(Me.lbl_PDV_ID)
        Me.Controls.Add(Me.lbl_PNP_ID)
        Me.Controls.Add(Me.lbl_articleGroup_ID)
        Me.Controls.Add(Me.lbl_drinkGroup_ID)
        Me.Controls.Add(Me.lbl_articleType_ID)
        Me.Controls.Add(Me.txt_MjestoIzdavanja)
        Me.Controls.Add(Me.txt_PDV)
        Me.Controls.Add(Me.txt_articleType)
        Me.Controls.Add(Me.txt_articleGroup)
        Me.Controls.Add(Me.txt_drinkGroup)
        Me.Controls.Add(Me.UltraButton_autoNormativ_NO)
        Me.Controls.Add(Me.UltraButton_autoNormativ_YES)
        Me.Controls.Add(Me.lbl_stat12)
        Me.Controls.Add(Me.txt_jmj)
        Me.Controls.Add(Me.txt_priceWithDiscount)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.lbl_stat5)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.txt_price)
        Me.Controls.Add(Me.txt_sifra)
        Me.Controls.Add(Me.lbl_PDV)
        Me.Controls.Add(Me.lbl_priceWithDiscount)
        Me.Controls.Add(Me.lbl_MjestoIzdavanja)
        Me.Controls.Add(Me.lbl_jmj)
        Me.Controls.Add(Me.lbl_articleType)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_sifra)
        Me.Controls.Add(Me.lbl_articleGroup)
        Me.Controls.Add(Me.lbl_drinkGroup)
        Me.Controls.Add(Me.lbl_price)
        Me.Controls.Add(Me.lbl_stat8)
        Me.Controls.Add(Me.lbl_stat7)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.lbl_stat10)
        Me.Controls.Add(Me.lbl_stat9)
        Me.Controls.Add(Me.lbl_stat11)
        Me.Controls.Add(Me.lbl_opis)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.picbox_barcode_empty)
        Me.Controls.Add(Me.txt_artikal_aktivan)
        Me.Controls.Add(Me.txt_AutoNormativ)
        Me.Controls.Add(Me.lbl_artikal_aktivan)
        Me.Controls.Add(Me.lbl_TouchScreenGrupe)
        Me.Controls.Add(Me.Barcode_RacunNr)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_ARTIKLI_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_ARTIKLI_Item"
        CType(Me.picbox_barcode_empty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
