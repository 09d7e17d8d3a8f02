Partial Class frm_Osnovno_SIROVINE_Item
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_SIROVINE_Item))
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_Stat1 = New System.Windows.Forms.Label
        Me.lbl_group = New System.Windows.Forms.Label
        Me.txt_group = New System.Windows.Forms.TextBox
        Me.lbl_Stat3 = New System.Windows.Forms.Label
        Me.lbl_PHO = New System.Windows.Forms.Label
        Me.txt_naziv = New System.Windows.Forms.TextBox
        Me.lbl_Stat2 = New System.Windows.Forms.Label
        Me.lbl_naziv = New System.Windows.Forms.Label
        Me.txt_JMJ = New System.Windows.Forms.TextBox
        Me.lbl_Stat4 = New System.Windows.Forms.Label
        Me.lbl_JMJ = New System.Windows.Forms.Label
        Me.lbl_Stat6 = New System.Windows.Forms.Label
        Me.lbl_minKolicina = New System.Windows.Forms.Label
        Me.txt_minKolicina = New System.Windows.Forms.TextBox
        Me.lab_F_options2 = New System.Windows.Forms.Label
        Me.txt_PHO = New System.Windows.Forms.TextBox
        Me.lbl_group_ID = New System.Windows.Forms.Label
        Me.lbl_PHO_ID = New System.Windows.Forms.Label
        Me.lab_F_options1 = New System.Windows.Forms.Label
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Select_GrupaSirovina_Clear = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Select_GrupaSirovina = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Select_Kategorija = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Select_JMJ = New Infragistics.Win.Misc.UltraButton
        Me.lbl_Stat7 = New System.Windows.Forms.Label
        Me.txt_povratna_naknada = New System.Windows.Forms.TextBox
        Me.lbl_povratna_naknada = New System.Windows.Forms.Label
        Me.lbl_Stat8 = New System.Windows.Forms.Label
        Me.txt_dozvoljen_otpis = New System.Windows.Forms.TextBox
        Me.lbl_dozvoljen_otpis = New System.Windows.Forms.Label
        Me.txt_aktivan = New System.Windows.Forms.TextBox
        Me.UltraButton_aktivan_NE = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_aktivan_DA = New Infragistics.Win.Misc.UltraButton
        Me.lbl_Stat9 = New System.Windows.Forms.Label
        Me.lbl_aktivan = New System.Windows.Forms.Label
        Me.txt_sifra = New System.Windows.Forms.TextBox
        Me.lbl_Stat10 = New System.Windows.Forms.Label
        Me.lbl_sifra = New System.Windows.Forms.Label
        Me.UltraButton_Select_GrupaPDV_Clear = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Select_GrupaPDV = New Infragistics.Win.Misc.UltraButton
        Me.txt_PDV = New System.Windows.Forms.TextBox
        Me.lbl_PDV = New System.Windows.Forms.Label
        Me.lbl_PDV_ID = New System.Windows.Forms.Label
        Me.lbl_Stat11 = New System.Windows.Forms.Label
        Me.lbl_PDV_Postotak = New System.Windows.Forms.Label
        Me.UltraButton_Select_Type = New Infragistics.Win.Misc.UltraButton
        Me.lbl_Type_index = New System.Windows.Forms.Label
        Me.txt_Type = New System.Windows.Forms.TextBox
        Me.lbl_Type = New System.Windows.Forms.Label
        Me.lbl_Stat12 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl_Stat1
        '
        Me.lbl_Stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat1.Location = New System.Drawing.Point(12, 250)
        Me.lbl_Stat1.Name = "lbl_Stat1"
        Me.lbl_Stat1.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat1.TabIndex = 27
        Me.lbl_Stat1.Text = "x Grupa sirovine:"
        Me.lbl_Stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_group
        '
        Me.lbl_group.AutoEllipsis = True
        Me.lbl_group.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_group.ForeColor = System.Drawing.Color.White
        Me.lbl_group.Location = New System.Drawing.Point(174, 250)
        Me.lbl_group.Name = "lbl_group"
        Me.lbl_group.Size = New System.Drawing.Size(440, 31)
        Me.lbl_group.TabIndex = 30
        Me.lbl_group.Text = "Sample text"
        Me.lbl_group.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_group
        '
        Me.txt_group.BackColor = System.Drawing.Color.White
        Me.txt_group.ForeColor = System.Drawing.Color.Black
        Me.txt_group.Location = New System.Drawing.Point(174, 251)
        Me.txt_group.MaxLength = 25
        Me.txt_group.Name = "txt_group"
        Me.txt_group.ReadOnly = True
        Me.txt_group.Size = New System.Drawing.Size(284, 30)
        Me.txt_group.TabIndex = 29
        Me.txt_group.Visible = False
        '
        'lbl_Stat3
        '
        Me.lbl_Stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat3.Location = New System.Drawing.Point(12, 210)
        Me.lbl_Stat3.Name = "lbl_Stat3"
        Me.lbl_Stat3.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat3.TabIndex = 22
        Me.lbl_Stat3.Text = "x Kategorija:"
        Me.lbl_Stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PHO
        '
        Me.lbl_PHO.AutoEllipsis = True
        Me.lbl_PHO.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PHO.ForeColor = System.Drawing.Color.White
        Me.lbl_PHO.Location = New System.Drawing.Point(174, 210)
        Me.lbl_PHO.Name = "lbl_PHO"
        Me.lbl_PHO.Size = New System.Drawing.Size(440, 31)
        Me.lbl_PHO.TabIndex = 25
        Me.lbl_PHO.Text = "Sample text"
        Me.lbl_PHO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_naziv
        '
        Me.txt_naziv.BackColor = System.Drawing.Color.White
        Me.txt_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv.Location = New System.Drawing.Point(174, 51)
        Me.txt_naziv.MaxLength = 50
        Me.txt_naziv.Name = "txt_naziv"
        Me.txt_naziv.Size = New System.Drawing.Size(432, 30)
        Me.txt_naziv.TabIndex = 4
        Me.txt_naziv.Visible = False
        '
        'lbl_Stat2
        '
        Me.lbl_Stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat2.Location = New System.Drawing.Point(12, 50)
        Me.lbl_Stat2.Name = "lbl_Stat2"
        Me.lbl_Stat2.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat2.TabIndex = 3
        Me.lbl_Stat2.Text = "x Naziv sirovine:"
        Me.lbl_Stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_naziv
        '
        Me.lbl_naziv.AutoEllipsis = True
        Me.lbl_naziv.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_naziv.Location = New System.Drawing.Point(174, 50)
        Me.lbl_naziv.Name = "lbl_naziv"
        Me.lbl_naziv.Size = New System.Drawing.Size(440, 31)
        Me.lbl_naziv.TabIndex = 5
        Me.lbl_naziv.Text = "Sample text"
        Me.lbl_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_JMJ
        '
        Me.txt_JMJ.BackColor = System.Drawing.Color.White
        Me.txt_JMJ.ForeColor = System.Drawing.Color.Black
        Me.txt_JMJ.Location = New System.Drawing.Point(174, 91)
        Me.txt_JMJ.MaxLength = 5
        Me.txt_JMJ.Name = "txt_JMJ"
        Me.txt_JMJ.Size = New System.Drawing.Size(284, 30)
        Me.txt_JMJ.TabIndex = 7
        Me.txt_JMJ.Visible = False
        '
        'lbl_Stat4
        '
        Me.lbl_Stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat4.Location = New System.Drawing.Point(12, 90)
        Me.lbl_Stat4.Name = "lbl_Stat4"
        Me.lbl_Stat4.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat4.TabIndex = 6
        Me.lbl_Stat4.Text = "x Jedinica mjere:"
        Me.lbl_Stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_JMJ
        '
        Me.lbl_JMJ.AutoEllipsis = True
        Me.lbl_JMJ.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_JMJ.Location = New System.Drawing.Point(174, 90)
        Me.lbl_JMJ.Name = "lbl_JMJ"
        Me.lbl_JMJ.Size = New System.Drawing.Size(295, 31)
        Me.lbl_JMJ.TabIndex = 8
        Me.lbl_JMJ.Text = "Sample text"
        Me.lbl_JMJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat6
        '
        Me.lbl_Stat6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat6.Location = New System.Drawing.Point(12, 290)
        Me.lbl_Stat6.Name = "lbl_Stat6"
        Me.lbl_Stat6.Size = New System.Drawing.Size(278, 31)
        Me.lbl_Stat6.TabIndex = 33
        Me.lbl_Stat6.Text = "x Min. kol. na skladistu (u JMJ):"
        Me.lbl_Stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_minKolicina
        '
        Me.lbl_minKolicina.AutoEllipsis = True
        Me.lbl_minKolicina.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_minKolicina.Location = New System.Drawing.Point(291, 290)
        Me.lbl_minKolicina.Name = "lbl_minKolicina"
        Me.lbl_minKolicina.Size = New System.Drawing.Size(323, 31)
        Me.lbl_minKolicina.TabIndex = 35
        Me.lbl_minKolicina.Text = "Sample text"
        Me.lbl_minKolicina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_minKolicina
        '
        Me.txt_minKolicina.BackColor = System.Drawing.Color.White
        Me.txt_minKolicina.ForeColor = System.Drawing.Color.Black
        Me.txt_minKolicina.Location = New System.Drawing.Point(293, 291)
        Me.txt_minKolicina.MaxLength = 9
        Me.txt_minKolicina.Name = "txt_minKolicina"
        Me.txt_minKolicina.Size = New System.Drawing.Size(310, 30)
        Me.txt_minKolicina.TabIndex = 34
        Me.txt_minKolicina.Visible = False
        '
        'lab_F_options2
        '
        Me.lab_F_options2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options2.Location = New System.Drawing.Point(0, 524)
        Me.lab_F_options2.Name = "lab_F_options2"
        Me.lab_F_options2.Size = New System.Drawing.Size(618, 26)
        Me.lab_F_options2.TabIndex = 47
        Me.lab_F_options2.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_PHO
        '
        Me.txt_PHO.BackColor = System.Drawing.Color.White
        Me.txt_PHO.ForeColor = System.Drawing.Color.Black
        Me.txt_PHO.Location = New System.Drawing.Point(174, 211)
        Me.txt_PHO.MaxLength = 25
        Me.txt_PHO.Name = "txt_PHO"
        Me.txt_PHO.ReadOnly = True
        Me.txt_PHO.Size = New System.Drawing.Size(284, 30)
        Me.txt_PHO.TabIndex = 24
        Me.txt_PHO.Visible = False
        '
        'lbl_group_ID
        '
        Me.lbl_group_ID.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_group_ID.Location = New System.Drawing.Point(104, 250)
        Me.lbl_group_ID.Name = "lbl_group_ID"
        Me.lbl_group_ID.Size = New System.Drawing.Size(69, 31)
        Me.lbl_group_ID.TabIndex = 28
        Me.lbl_group_ID.Text = "1234"
        Me.lbl_group_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_group_ID.Visible = False
        '
        'lbl_PHO_ID
        '
        Me.lbl_PHO_ID.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PHO_ID.Location = New System.Drawing.Point(101, 210)
        Me.lbl_PHO_ID.Name = "lbl_PHO_ID"
        Me.lbl_PHO_ID.Size = New System.Drawing.Size(72, 31)
        Me.lbl_PHO_ID.TabIndex = 23
        Me.lbl_PHO_ID.Text = "1234"
        Me.lbl_PHO_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_PHO_ID.Visible = False
        '
        'lab_F_options1
        '
        Me.lab_F_options1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options1.Location = New System.Drawing.Point(0, 498)
        Me.lab_F_options1.Name = "lab_F_options1"
        Me.lab_F_options1.Size = New System.Drawing.Size(618, 26)
        Me.lab_F_options1.TabIndex = 48
        Me.lab_F_options1.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.ForeColor = System.Drawing.Color.Gray
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance19
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(130, 472)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance20
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 50
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance21
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(252, 472)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance22
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 51
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance5
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 472)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 49
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(496, 472)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Cancel.TabIndex = 53
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(374, 472)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_OK.TabIndex = 52
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_GrupaSirovina_Clear
        '
        Me.UltraButton_Select_GrupaSirovina_Clear.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_GrupaSirovina_Clear.Appearance = Appearance23
        Me.UltraButton_Select_GrupaSirovina_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_GrupaSirovina_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_GrupaSirovina_Clear.Location = New System.Drawing.Point(543, 250)
        Me.UltraButton_Select_GrupaSirovina_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_GrupaSirovina_Clear.Name = "UltraButton_Select_GrupaSirovina_Clear"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_GrupaSirovina_Clear.PressedAppearance = Appearance24
        Me.UltraButton_Select_GrupaSirovina_Clear.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_GrupaSirovina_Clear.TabIndex = 32
        Me.UltraButton_Select_GrupaSirovina_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_GrupaSirovina
        '
        Me.UltraButton_Select_GrupaSirovina.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_GrupaSirovina.Appearance = Appearance25
        Me.UltraButton_Select_GrupaSirovina.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_GrupaSirovina.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_GrupaSirovina.Location = New System.Drawing.Point(470, 250)
        Me.UltraButton_Select_GrupaSirovina.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_GrupaSirovina.Name = "UltraButton_Select_GrupaSirovina"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_GrupaSirovina.PressedAppearance = Appearance26
        Me.UltraButton_Select_GrupaSirovina.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_GrupaSirovina.TabIndex = 31
        Me.UltraButton_Select_GrupaSirovina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_Kategorija
        '
        Me.UltraButton_Select_Kategorija.AcceptsFocus = False
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.White
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Kategorija.Appearance = Appearance27
        Me.UltraButton_Select_Kategorija.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Kategorija.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Kategorija.Location = New System.Drawing.Point(470, 210)
        Me.UltraButton_Select_Kategorija.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Kategorija.Name = "UltraButton_Select_Kategorija"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Kategorija.PressedAppearance = Appearance28
        Me.UltraButton_Select_Kategorija.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_Kategorija.TabIndex = 26
        Me.UltraButton_Select_Kategorija.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_JMJ
        '
        Me.UltraButton_Select_JMJ.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_JMJ.Appearance = Appearance15
        Me.UltraButton_Select_JMJ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_JMJ.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_JMJ.Location = New System.Drawing.Point(470, 90)
        Me.UltraButton_Select_JMJ.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_JMJ.Name = "UltraButton_Select_JMJ"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_JMJ.PressedAppearance = Appearance16
        Me.UltraButton_Select_JMJ.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_JMJ.TabIndex = 9
        Me.UltraButton_Select_JMJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_Stat7
        '
        Me.lbl_Stat7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat7.Location = New System.Drawing.Point(12, 330)
        Me.lbl_Stat7.Name = "lbl_Stat7"
        Me.lbl_Stat7.Size = New System.Drawing.Size(278, 31)
        Me.lbl_Stat7.TabIndex = 36
        Me.lbl_Stat7.Text = "x Povratna naknada (po JMJ):"
        Me.lbl_Stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_povratna_naknada
        '
        Me.txt_povratna_naknada.BackColor = System.Drawing.Color.White
        Me.txt_povratna_naknada.ForeColor = System.Drawing.Color.Black
        Me.txt_povratna_naknada.Location = New System.Drawing.Point(293, 331)
        Me.txt_povratna_naknada.MaxLength = 9
        Me.txt_povratna_naknada.Name = "txt_povratna_naknada"
        Me.txt_povratna_naknada.Size = New System.Drawing.Size(310, 30)
        Me.txt_povratna_naknada.TabIndex = 37
        Me.txt_povratna_naknada.Visible = False
        '
        'lbl_povratna_naknada
        '
        Me.lbl_povratna_naknada.AutoEllipsis = True
        Me.lbl_povratna_naknada.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_povratna_naknada.Location = New System.Drawing.Point(291, 330)
        Me.lbl_povratna_naknada.Name = "lbl_povratna_naknada"
        Me.lbl_povratna_naknada.Size = New System.Drawing.Size(323, 31)
        Me.lbl_povratna_naknada.TabIndex = 38
        Me.lbl_povratna_naknada.Text = "Sample text"
        Me.lbl_povratna_naknada.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat8
        '
        Me.lbl_Stat8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat8.Location = New System.Drawing.Point(12, 370)
        Me.lbl_Stat8.Name = "lbl_Stat8"
        Me.lbl_Stat8.Size = New System.Drawing.Size(278, 31)
        Me.lbl_Stat8.TabIndex = 39
        Me.lbl_Stat8.Text = "x Dozvoljen otpis (%):"
        Me.lbl_Stat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_dozvoljen_otpis
        '
        Me.txt_dozvoljen_otpis.BackColor = System.Drawing.Color.White
        Me.txt_dozvoljen_otpis.ForeColor = System.Drawing.Color.Black
        Me.txt_dozvoljen_otpis.Location = New System.Drawing.Point(293, 371)
        Me.txt_dozvoljen_otpis.MaxLength = 9
        Me.txt_dozvoljen_otpis.Name = "txt_dozvoljen_otpis"
        Me.txt_dozvoljen_otpis.Size = New System.Drawing.Size(310, 30)
        Me.txt_dozvoljen_otpis.TabIndex = 40
        Me.txt_dozvoljen_otpis.Visible = False
        '
        'lbl_dozvoljen_otpis
        '
        Me.lbl_dozvoljen_otpis.AutoEllipsis = True
        Me.lbl_dozvoljen_otpis.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dozvoljen_otpis.Location = New System.Drawing.Point(291, 370)
        Me.lbl_dozvoljen_otpis.Name = "lbl_dozvoljen_otpis"
        Me.lbl_dozvoljen_otpis.Size = New System.Drawing.Size(323, 31)
        Me.lbl_dozvoljen_otpis.TabIndex = 41
        Me.lbl_dozvoljen_otpis.Text = "Sample text"
        Me.lbl_dozvoljen_otpis.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_aktivan
        '
        Me.txt_aktivan.BackColor = System.Drawing.Color.White
        Me.txt_aktivan.ForeColor = System.Drawing.Color.Black
        Me.txt_aktivan.Location = New System.Drawing.Point(200, 411)
        Me.txt_aktivan.MaxLength = 1
        Me.txt_aktivan.Name = "txt_aktivan"
        Me.txt_aktivan.Size = New System.Drawing.Size(53, 30)
        Me.txt_aktivan.TabIndex = 43
        '
        'UltraButton_aktivan_NE
        '
        Me.UltraButton_aktivan_NE.AcceptsFocus = False
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_aktivan_NE.Appearance = Appearance29
        Me.UltraButton_aktivan_NE.Location = New System.Drawing.Point(345, 410)
        Me.UltraButton_aktivan_NE.Name = "UltraButton_aktivan_NE"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_aktivan_NE.PressedAppearance = Appearance30
        Me.UltraButton_aktivan_NE.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_aktivan_NE.TabIndex = 46
        Me.UltraButton_aktivan_NE.Text = "x NE"
        Me.UltraButton_aktivan_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_aktivan_NE.Visible = False
        '
        'UltraButton_aktivan_DA
        '
        Me.UltraButton_aktivan_DA.AcceptsFocus = False
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_aktivan_DA.Appearance = Appearance31
        Me.UltraButton_aktivan_DA.Location = New System.Drawing.Point(271, 410)
        Me.UltraButton_aktivan_DA.Name = "UltraButton_aktivan_DA"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_aktivan_DA.PressedAppearance = Appearance32
        Me.UltraButton_aktivan_DA.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_aktivan_DA.TabIndex = 45
        Me.UltraButton_aktivan_DA.Text = "x DA"
        Me.UltraButton_aktivan_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_aktivan_DA.Visible = False
        '
        'lbl_Stat9
        '
        Me.lbl_Stat9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat9.Location = New System.Drawing.Point(12, 410)
        Me.lbl_Stat9.Name = "lbl_Stat9"
        Me.lbl_Stat9.Size = New System.Drawing.Size(186, 31)
        Me.lbl_Stat9.TabIndex = 42
        Me.lbl_Stat9.Text = "xSirovina aktivna:"
        Me.lbl_Stat9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_aktivan
        '
        Me.lbl_aktivan.AutoEllipsis = True
        Me.lbl_aktivan.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_aktivan.Location = New System.Drawing.Point(199, 410)
        Me.lbl_aktivan.Name = "lbl_aktivan"
        Me.lbl_aktivan.Size = New System.Drawing.Size(60, 31)
        Me.lbl_aktivan.TabIndex = 44
        Me.lbl_aktivan.Text = "xDA"
        Me.lbl_aktivan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_sifra
        '
        Me.txt_sifra.BackColor = System.Drawing.Color.White
        Me.txt_sifra.ForeColor = System.Drawing.Color.Black
        Me.txt_sifra.Location = New System.Drawing.Point(174, 11)
        Me.txt_sifra.MaxLength = 20
        Me.txt_sifra.Name = "txt_sifra"
        Me.txt_sifra.Size = New System.Drawing.Size(194, 30)
        Me.txt_sifra.TabIndex = 1
        Me.txt_sifra.Visible = False
        '
        'lbl_Stat10
        '
        Me.lbl_Stat10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat10.Location = New System.Drawing.Point(12, 10)
        Me.lbl_Stat10.Name = "lbl_Stat10"
        Me.lbl_Stat10.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat10.TabIndex = 0
        Me.lbl_Stat10.Text = "x Sifra sirovine:"
        Me.lbl_Stat10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sifra
        '
        Me.lbl_sifra.AutoEllipsis = True
        Me.lbl_sifra.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sifra.Location = New System.Drawing.Point(174, 10)
        Me.lbl_sifra.Name = "lbl_sifra"
        Me.lbl_sifra.Size = New System.Drawing.Size(440, 31)
        Me.lbl_sifra.TabIndex = 2
        Me.lbl_sifra.Text = "Sample text"
        Me.lbl_sifra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Select_GrupaPDV_Clear
        '
        Me.UltraButton_Select_GrupaPDV_Clear.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_GrupaPDV_Clear.Appearance = Appearance11
        Me.UltraButton_Select_GrupaPDV_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_GrupaPDV_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_GrupaPDV_Clear.Location = New System.Drawing.Point(543, 130)
        Me.UltraButton_Select_GrupaPDV_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_GrupaPDV_Clear.Name = "UltraButton_Select_GrupaPDV_Clear"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_GrupaPDV_Clear.PressedAppearance = Appearance12
        Me.UltraButton_Select_GrupaPDV_Clear.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_GrupaPDV_Clear.TabIndex = 16
        Me.UltraButton_Select_GrupaPDV_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_GrupaPDV
        '
        Me.UltraButton_Select_GrupaPDV.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_GrupaPDV.Appearance = Appearance13
        Me.UltraButton_Select_GrupaPDV.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_GrupaPDV.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_GrupaPDV.Location = New System.Drawing.Point(470, 130)
        Me.UltraButton_Select_GrupaPDV.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_GrupaPDV.Name = "UltraButton_Select_GrupaPDV"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_GrupaPDV.PressedAppearance = Appearance14
        Me.UltraButton_Select_GrupaPDV.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_GrupaPDV.TabIndex = 15
        Me.UltraButton_Select_GrupaPDV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_PDV
        '
        Me.txt_PDV.BackColor = System.Drawing.Color.White
        Me.txt_PDV.ForeColor = System.Drawing.Color.Black
        Me.txt_PDV.Location = New System.Drawing.Point(174, 131)
        Me.txt_PDV.MaxLength = 25
        Me.txt_PDV.Name = "txt_PDV"
        Me.txt_PDV.ReadOnly = True
        Me.txt_PDV.Size = New System.Drawing.Size(284, 30)
        Me.txt_PDV.TabIndex = 13
        Me.txt_PDV.Visible = False
        '
        'lbl_PDV
        '
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.ForeColor = System.Drawing.Color.White
        Me.lbl_PDV.Location = New System.Drawing.Point(174, 130)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(440, 31)
        Me.lbl_PDV.TabIndex = 14
        Me.lbl_PDV.Text = "Sample text"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV_ID
        '
        Me.lbl_PDV_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV_ID.Location = New System.Drawing.Point(104, 130)
        Me.lbl_PDV_ID.Name = "lbl_PDV_ID"
        Me.lbl_PDV_ID.Size = New System.Drawing.Size(39, 31)
        Me.lbl_PDV_ID.TabIndex = 11
        Me.lbl_PDV_ID.Text = "1234"
        Me.lbl_PDV_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_PDV_ID.Visible = False
        '
        'lbl_Stat11
        '
        Me.lbl_Stat11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat11.Location = New System.Drawing.Point(12, 130)
        Me.lbl_Stat11.Name = "lbl_Stat11"
        Me.lbl_Stat11.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat11.TabIndex = 10
        Me.lbl_Stat11.Text = "x PDV grupa:"
        Me.lbl_Stat11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV_Postotak
        '
        Me.lbl_PDV_Postotak.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV_Postotak.Location = New System.Drawing.Point(134, 130)
        Me.lbl_PDV_Postotak.Name = "lbl_PDV_Postotak"
        Me.lbl_PDV_Postotak.Size = New System.Drawing.Size(39, 31)
        Me.lbl_PDV_Postotak.TabIndex = 12
        Me.lbl_PDV_Postotak.Text = "1234"
        Me.lbl_PDV_Postotak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_PDV_Postotak.Visible = False
        '
        'UltraButton_Select_Type
        '
        Me.UltraButton_Select_Type.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Type.Appearance = Appearance17
        Me.UltraButton_Select_Type.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Type.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Type.Location = New System.Drawing.Point(470, 170)
        Me.UltraButton_Select_Type.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Type.Name = "UltraButton_Select_Type"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Type.PressedAppearance = Appearance18
        Me.UltraButton_Select_Type.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_Type.TabIndex = 21
        Me.UltraButton_Select_Type.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_Type_index
        '
        Me.lbl_Type_index.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Type_index.Location = New System.Drawing.Point(101, 170)
        Me.lbl_Type_index.Name = "lbl_Type_index"
        Me.lbl_Type_index.Size = New System.Drawing.Size(72, 31)
        Me.lbl_Type_index.TabIndex = 18
        Me.lbl_Type_index.Text = "1234"
        Me.lbl_Type_index.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_Type_index.Visible = False
        '
        'txt_Type
        '
        Me.txt_Type.BackColor = System.Drawing.Color.White
        Me.txt_Type.ForeColor = System.Drawing.Color.Black
        Me.txt_Type.Location = New System.Drawing.Point(174, 171)
        Me.txt_Type.MaxLength = 25
        Me.txt_Type.Name = "txt_Type"
        Me.txt_Type.ReadOnly = True
        Me.txt_Type.Size = New System.Drawing.Size(284, 30)
        Me.txt_Type.TabIndex = 19
        Me.txt_Type.Visible = False
        '
        'lbl_Type
        '
        Me.lbl_Type.AutoEllipsis = True
        Me.lbl_Type.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Type.ForeColor = System.Drawing.Color.White
        Me.lbl_Type.Location = New System.Drawing.Point(174, 170)
        Me.lbl_Type.Name = "lbl_Type"
        Me.lbl_Type.Size = New System.Drawing.Size(440, 31)
        Me.lbl_Type.TabIndex = 20
        Me.lbl_Type.Text = "Sample text"
        Me.lbl_Type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat12
        '
        Me.lbl_Stat12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat12.Location = New System.Drawing.Point(12, 170)
        Me.lbl_Stat12.Name = "lbl_Stat12"
        Me.lbl_Stat12.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat12.TabIndex = 17
        Me.lbl_Stat12.Text = "x Tip sirovine:"
        Me.lbl_Stat12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Osnovno_SIROVINE_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(618, 551)
        Me.Controls.Add(Me.UltraButton_Select_Type)
        Me.Controls.Add(Me.lbl_Type_index)
        Me.Controls.Add(Me.txt_Type)
        Me.Controls.Add(Me.lbl_Type)
        Me.Controls.Add(Me.lbl_Stat12)
        Me.Controls.Add(Me.lbl_PDV_Postotak)
        Me.Controls.Add(Me.UltraButton_Select_GrupaPDV_Clear)
        Me.Controls.Add(Me.UltraButton_Select_GrupaPDV)
        Me.Controls.Add(Me.txt_PDV)
        Me.Controls.Add(Me.lbl_PDV)
        Me.Controls.Add(Me.lbl_PDV_ID)
        Me.Controls.Add(Me.lbl_Stat11)
        Me.Controls.Add(Me.lbl_Stat10)
        Me.Controls.Add(Me.txt_aktivan)
        Me.Controls.Add(Me.UltraButton_aktivan_NE)
        Me.Controls.Add(Me.UltraButton_aktivan_DA)
        Me.Controls.Add(Me.lbl_Stat9)
        Me.Controls.Add(Me.lbl_aktivan)
        Me.Controls.Add(Me.lbl_Stat8)
        Me.Controls.Add(Me.txt_dozvoljen_otpis)
        Me.Controls.Add(Me.lbl_dozvoljen_otpis)
        Me.Controls.Add(Me.lbl_Stat7)
        Me.Controls.Add(Me.txt_povratna_naknada)
        Me.Controls.Add(Me.lbl_povratna_naknada)
        Me.Controls.Add(Me.UltraButton_Select_JMJ)
        Me.Controls.Add(Me.UltraButton_Select_Kategorija)
        Me.Controls.Add(Me.UltraButton_Select_GrupaSirovina_Clear)
        Me.Controls.Add(Me.UltraButton_Select_GrupaSirovina)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lab_F_options1)
        Me.Controls.Add(Me.lbl_PHO_ID)
        Me.Controls.Add(Me.lab_F_options2)
        Me.Controls.Add(Me.txt_PHO)
        Me.Controls.Add(Me.lbl_Stat6)
        Me.Controls.Add(Me.txt_JMJ)
        Me.Controls.Add(Me.lbl_Stat4)
        Me.Controls.Add(Me.lbl_JMJ)
        Me.Controls.Add(Me.txt_naziv)
        Me.Controls.Add(Me.lbl_Stat2)
        Me.Controls.Add(Me.lbl_naziv)
        Me.Controls.Add(Me.lbl_PHO)
        Me.Controls.Add(Me.txt_group)
        Me.Controls.Add(Me.lbl_group)
        Me.Controls.Add(Me.lbl_group_ID)
        Me.Controls.Add(Me.txt_minKolicina)
        Me.Controls.Add(Me.lbl_minKolicina)
        Me.Controls.Add(Me.lbl_Stat1)
        Me.Controls.Add(Me.lbl_Stat3)
        Me.Controls.Add(Me.txt_sifra)
        Me.Controls.Add(Me.lbl_sifra)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_SIROVINE_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_SIROVINE_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
