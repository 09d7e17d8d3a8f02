Partial Class frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item))
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.GroupBoxMain = New System.Windows.Forms.GroupBox()
        Me.panel_windows_printer = New System.Windows.Forms.Panel()
        Me.lbl_stat_19 = New System.Windows.Forms.Label()
        Me.txt_sirina_trake = New System.Windows.Forms.TextBox()
        Me.lbl_stat_21 = New System.Windows.Forms.Label()
        Me.txt_lijeva_margina = New System.Windows.Forms.TextBox()
        Me.lbl_stat_20 = New System.Windows.Forms.Label()
        Me.txt_size_font_bold_2 = New System.Windows.Forms.TextBox()
        Me.lbl_stat_16 = New System.Windows.Forms.Label()
        Me.btn_font_bold_2 = New Infragistics.Win.Misc.UltraButton()
        Me.txt_font_bold_2 = New System.Windows.Forms.TextBox()
        Me.lbl_stat_15 = New System.Windows.Forms.Label()
        Me.txt_size_font_bold_1 = New System.Windows.Forms.TextBox()
        Me.lbl_stat_14 = New System.Windows.Forms.Label()
        Me.btn_font_bold_1 = New Infragistics.Win.Misc.UltraButton()
        Me.txt_font_bold_1 = New System.Windows.Forms.TextBox()
        Me.lbl_stat_13 = New System.Windows.Forms.Label()
        Me.txt_size_font_normal = New System.Windows.Forms.TextBox()
        Me.lbl_stat_12 = New System.Windows.Forms.Label()
        Me.btn_naziv_printera = New Infragistics.Win.Misc.UltraButton()
        Me.btn_font_normal = New Infragistics.Win.Misc.UltraButton()
        Me.txt_font_normal = New System.Windows.Forms.TextBox()
        Me.lbl_stat_11 = New System.Windows.Forms.Label()
        Me.lbl_stat_17 = New System.Windows.Forms.Label()
        Me.txt_naziv_printera = New System.Windows.Forms.TextBox()
        Me.panel_old_printer = New System.Windows.Forms.Panel()
        Me.txt_BrojPraznihLinija = New System.Windows.Forms.TextBox()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_10 = New System.Windows.Forms.Label()
        Me.lbl_pisac_ID = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.txt_port_nr = New System.Windows.Forms.TextBox()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_printer_description = New System.Windows.Forms.Label()
        Me.btn_SpecCharCorrection_NE = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.btn_SpecCharCorrection_DA = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.txt_SpecCharCorrection = New System.Windows.Forms.TextBox()
        Me.txt_kasnjenje_tiska = New System.Windows.Forms.TextBox()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.UltraButton_Select_Speed = New Infragistics.Win.Misc.UltraButton()
        Me.txt_kodna_stranica = New System.Windows.Forms.TextBox()
        Me.UltraButton_Select_Type = New Infragistics.Win.Misc.UltraButton()
        Me.txt_port_speed = New System.Windows.Forms.TextBox()
        Me.txt_tip = New System.Windows.Forms.TextBox()
        Me.UltraButton_Select_Interface = New Infragistics.Win.Misc.UltraButton()
        Me.txt_sucelje = New System.Windows.Forms.TextBox()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.UltraButton_Select_MjIzdavanja = New Infragistics.Win.Misc.UltraButton()
        Me.txt_mjesto_izdavanja_name = New System.Windows.Forms.TextBox()
        Me.lbl_mjesto_izdavanja_ID = New System.Windows.Forms.Label()
        Me.PictureBox_Print = New System.Windows.Forms.PictureBox()
        Me.lbl_stat_00 = New System.Windows.Forms.Label()
        Me.lbl_stat_01 = New System.Windows.Forms.Label()
        Me.GroupBoxMain.SuspendLayout()
        Me.panel_windows_printer.SuspendLayout()
        Me.panel_old_printer.SuspendLayout()
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.ForeColor = System.Drawing.Color.Gray
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance27
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(114, 573)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance28
        Me.UltraButton_down.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_down.TabIndex = 12
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(219, 573)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_up.TabIndex = 13
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance7
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 573)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance8
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Keyboard.TabIndex = 11
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance9
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(431, 573)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance10
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Cancel.TabIndex = 15
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_description
        '
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(10, 5)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(419, 96)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x POS tiskac za narudzbe:"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxMain
        '
        Me.GroupBoxMain.Controls.Add(Me.panel_windows_printer)
        Me.GroupBoxMain.Controls.Add(Me.panel_old_printer)
        Me.GroupBoxMain.ForeColor = System.Drawing.Color.Khaki
        Me.GroupBoxMain.Location = New System.Drawing.Point(8, 183)
        Me.GroupBoxMain.Name = "GroupBoxMain"
        Me.GroupBoxMain.Size = New System.Drawing.Size(522, 382)
        Me.GroupBoxMain.TabIndex = 8
        Me.GroupBoxMain.TabStop = False
        Me.GroupBoxMain.Text = "x Glavni POS tiskac"
        '
        'panel_windows_printer
        '
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_19)
        Me.panel_windows_printer.Controls.Add(Me.txt_sirina_trake)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_21)
        Me.panel_windows_printer.Controls.Add(Me.txt_lijeva_margina)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_20)
        Me.panel_windows_printer.Controls.Add(Me.txt_size_font_bold_2)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_16)
        Me.panel_windows_printer.Controls.Add(Me.btn_font_bold_2)
        Me.panel_windows_printer.Controls.Add(Me.txt_font_bold_2)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_15)
        Me.panel_windows_printer.Controls.Add(Me.txt_size_font_bold_1)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_14)
        Me.panel_windows_printer.Controls.Add(Me.btn_font_bold_1)
        Me.panel_windows_printer.Controls.Add(Me.txt_font_bold_1)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_13)
        Me.panel_windows_printer.Controls.Add(Me.txt_size_font_normal)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_12)
        Me.panel_windows_printer.Controls.Add(Me.btn_naziv_printera)
        Me.panel_windows_printer.Controls.Add(Me.btn_font_normal)
        Me.panel_windows_printer.Controls.Add(Me.txt_font_normal)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_11)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_17)
        Me.panel_windows_printer.Controls.Add(Me.txt_naziv_printera)
        Me.panel_windows_printer.Location = New System.Drawing.Point(8, 26)
        Me.panel_windows_printer.Name = "panel_windows_printer"
        Me.panel_windows_printer.Size = New System.Drawing.Size(507, 350)
        Me.panel_windows_printer.TabIndex = 0
        '
        'lbl_stat_19
        '
        Me.lbl_stat_19.Font = New System.Drawing.Font("Dotum", 8.25!)
        Me.lbl_stat_19.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_19.Location = New System.Drawing.Point(10, 244)
        Me.lbl_stat_19.Name = "lbl_stat_19"
        Me.lbl_stat_19.Size = New System.Drawing.Size(493, 38)
        Me.lbl_stat_19.TabIndex = 18
        Me.lbl_stat_19.Text = resources.GetString("lbl_stat_19.Text")
        Me.lbl_stat_19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_sirina_trake
        '
        Me.txt_sirina_trake.BackColor = System.Drawing.Color.White
        Me.txt_sirina_trake.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_sirina_trake.ForeColor = System.Drawing.Color.Black
        Me.txt_sirina_trake.Location = New System.Drawing.Point(173, 317)
        Me.txt_sirina_trake.MaxLength = 5
        Me.txt_sirina_trake.Name = "txt_sirina_trake"
        Me.txt_sirina_trake.Size = New System.Drawing.Size(75, 27)
        Me.txt_sirina_trake.TabIndex = 22
        '
        'lbl_stat_21
        '
        Me.lbl_stat_21.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_21.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_21.Location = New System.Drawing.Point(10, 317)
        Me.lbl_stat_21.Name = "lbl_stat_21"
        Me.lbl_stat_21.Size = New System.Drawing.Size(160, 26)
        Me.lbl_stat_21.TabIndex = 21
        Me.lbl_stat_21.Text = "x Širina trake:"
        Me.lbl_stat_21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_lijeva_margina
        '
        Me.txt_lijeva_margina.BackColor = System.Drawing.Color.White
        Me.txt_lijeva_margina.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_lijeva_margina.ForeColor = System.Drawing.Color.Black
        Me.txt_lijeva_margina.Location = New System.Drawing.Point(173, 286)
        Me.txt_lijeva_margina.MaxLength = 5
        Me.txt_lijeva_margina.Name = "txt_lijeva_margina"
        Me.txt_lijeva_margina.Size = New System.Drawing.Size(75, 27)
        Me.txt_lijeva_margina.TabIndex = 20
        '
        'lbl_stat_20
        '
        Me.lbl_stat_20.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_20.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_20.Location = New System.Drawing.Point(10, 286)
        Me.lbl_stat_20.Name = "lbl_stat_20"
        Me.lbl_stat_20.Size = New System.Drawing.Size(160, 26)
        Me.lbl_stat_20.TabIndex = 19
        Me.lbl_stat_20.Text = "x Lijeva margina:"
        Me.lbl_stat_20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_size_font_bold_2
        '
        Me.txt_size_font_bold_2.BackColor = System.Drawing.Color.White
        Me.txt_size_font_bold_2.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_size_font_bold_2.ForeColor = System.Drawing.Color.Black
        Me.txt_size_font_bold_2.Location = New System.Drawing.Point(173, 211)
        Me.txt_size_font_bold_2.MaxLength = 2
        Me.txt_size_font_bold_2.Name = "txt_size_font_bold_2"
        Me.txt_size_font_bold_2.Size = New System.Drawing.Size(75, 27)
        Me.txt_size_font_bold_2.TabIndex = 17
        '
        'lbl_stat_16
        '
        Me.lbl_stat_16.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_16.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_16.Location = New System.Drawing.Point(10, 211)
        Me.lbl_stat_16.Name = "lbl_stat_16"
        Me.lbl_stat_16.Size = New System.Drawing.Size(160, 26)
        Me.lbl_stat_16.TabIndex = 16
        Me.lbl_stat_16.Text = "x Velicina fonta:"
        Me.lbl_stat_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_font_bold_2
        '
        Me.btn_font_bold_2.AcceptsFocus = False
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance29.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_font_bold_2.Appearance = Appearance29
        Me.btn_font_bold_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_font_bold_2.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_font_bold_2.Location = New System.Drawing.Point(423, 178)
        Me.btn_font_bold_2.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_font_bold_2.Name = "btn_font_bold_2"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_font_bold_2.PressedAppearance = Appearance30
        Me.btn_font_bold_2.Size = New System.Drawing.Size(70, 36)
        Me.btn_font_bold_2.TabIndex = 15
        Me.btn_font_bold_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_font_bold_2
        '
        Me.txt_font_bold_2.BackColor = System.Drawing.Color.White
        Me.txt_font_bold_2.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_font_bold_2.ForeColor = System.Drawing.Color.Black
        Me.txt_font_bold_2.Location = New System.Drawing.Point(173, 181)
        Me.txt_font_bold_2.MaxLength = 10
        Me.txt_font_bold_2.Name = "txt_font_bold_2"
        Me.txt_font_bold_2.ReadOnly = True
        Me.txt_font_bold_2.Size = New System.Drawing.Size(240, 27)
        Me.txt_font_bold_2.TabIndex = 14
        '
        'lbl_stat_15
        '
        Me.lbl_stat_15.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_15.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_15.Location = New System.Drawing.Point(10, 181)
        Me.lbl_stat_15.Name = "lbl_stat_15"
        Me.lbl_stat_15.Size = New System.Drawing.Size(160, 26)
        Me.lbl_stat_15.TabIndex = 13
        Me.lbl_stat_15.Text = "x Font bold 2:"
        Me.lbl_stat_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_size_font_bold_1
        '
        Me.txt_size_font_bold_1.BackColor = System.Drawing.Color.White
        Me.txt_size_font_bold_1.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_size_font_bold_1.ForeColor = System.Drawing.Color.Black
        Me.txt_size_font_bold_1.Location = New System.Drawing.Point(173, 149)
        Me.txt_size_font_bold_1.MaxLength = 2
        Me.txt_size_font_bold_1.Name = "txt_size_font_bold_1"
        Me.txt_size_font_bold_1.Size = New System.Drawing.Size(75, 27)
        Me.txt_size_font_bold_1.TabIndex = 12
        '
        'lbl_stat_14
        '
        Me.lbl_stat_14.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_14.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_14.Location = New System.Drawing.Point(10, 149)
        Me.lbl_stat_14.Name = "lbl_stat_14"
        Me.lbl_stat_14.Size = New System.Drawing.Size(160, 26)
        Me.lbl_stat_14.TabIndex = 11
        Me.lbl_stat_14.Text = "x Velicina fonta:"
        Me.lbl_stat_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_font_bold_1
        '
        Me.btn_font_bold_1.AcceptsFocus = False
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.ForeColor = System.Drawing.Color.White
        Appearance31.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_font_bold_1.Appearance = Appearance31
        Me.btn_font_bold_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_font_bold_1.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_font_bold_1.Location = New System.Drawing.Point(423, 116)
        Me.btn_font_bold_1.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_font_bold_1.Name = "btn_font_bold_1"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_font_bold_1.PressedAppearance = Appearance32
        Me.btn_font_bold_1.Size = New System.Drawing.Size(70, 36)
        Me.btn_font_bold_1.TabIndex = 10
        Me.btn_font_bold_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_font_bold_1
        '
        Me.txt_font_bold_1.BackColor = System.Drawing.Color.White
        Me.txt_font_bold_1.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_font_bold_1.ForeColor = System.Drawing.Color.Black
        Me.txt_font_bold_1.Location = New System.Drawing.Point(173, 119)
        Me.txt_font_bold_1.MaxLength = 10
        Me.txt_font_bold_1.Name = "txt_font_bold_1"
        Me.txt_font_bold_1.ReadOnly = True
        Me.txt_font_bold_1.Size = New System.Drawing.Size(240, 27)
        Me.txt_font_bold_1.TabIndex = 9
        '
        'lbl_stat_13
        '
        Me.lbl_stat_13.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_13.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_13.Location = New System.Drawing.Point(10, 119)
        Me.lbl_stat_13.Name = "lbl_stat_13"
        Me.lbl_stat_13.Size = New System.Drawing.Size(160, 26)
        Me.lbl_stat_13.TabIndex = 8
        Me.lbl_stat_13.Text = "x Font bold 1:"
        Me.lbl_stat_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_size_font_normal
        '
        Me.txt_size_font_normal.BackColor = System.Drawing.Color.White
        Me.txt_size_font_normal.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_size_font_normal.ForeColor = System.Drawing.Color.Black
        Me.txt_size_font_normal.Location = New System.Drawing.Point(173, 87)
        Me.txt_size_font_normal.MaxLength = 2
        Me.txt_size_font_normal.Name = "txt_size_font_normal"
        Me.txt_size_font_normal.Size = New System.Drawing.Size(75, 27)
        Me.txt_size_font_normal.TabIndex = 7
        '
        'lbl_stat_12
        '
        Me.lbl_stat_12.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_12.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_12.Location = New System.Drawing.Point(10, 87)
        Me.lbl_stat_12.Name = "lbl_stat_12"
        Me.lbl_stat_12.Size = New System.Drawing.Size(160, 26)
        Me.lbl_stat_12.TabIndex = 6
        Me.lbl_stat_12.Text = "x Velicina fonta:"
        Me.lbl_stat_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_naziv_printera
        '
        Me.btn_naziv_printera.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_naziv_printera.Appearance = Appearance5
        Me.btn_naziv_printera.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_naziv_printera.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_naziv_printera.Location = New System.Drawing.Point(423, 7)
        Me.btn_naziv_printera.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_naziv_printera.Name = "btn_naziv_printera"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_naziv_printera.PressedAppearance = Appearance6
        Me.btn_naziv_printera.Size = New System.Drawing.Size(70, 36)
        Me.btn_naziv_printera.TabIndex = 2
        Me.btn_naziv_printera.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_font_normal
        '
        Me.btn_font_normal.AcceptsFocus = False
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.White
        Appearance33.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_font_normal.Appearance = Appearance33
        Me.btn_font_normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_font_normal.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_font_normal.Location = New System.Drawing.Point(423, 54)
        Me.btn_font_normal.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_font_normal.Name = "btn_font_normal"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_font_normal.PressedAppearance = Appearance34
        Me.btn_font_normal.Size = New System.Drawing.Size(70, 36)
        Me.btn_font_normal.TabIndex = 5
        Me.btn_font_normal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_font_normal
        '
        Me.txt_font_normal.BackColor = System.Drawing.Color.White
        Me.txt_font_normal.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_font_normal.ForeColor = System.Drawing.Color.Black
        Me.txt_font_normal.Location = New System.Drawing.Point(173, 57)
        Me.txt_font_normal.MaxLength = 10
        Me.txt_font_normal.Name = "txt_font_normal"
        Me.txt_font_normal.ReadOnly = True
        Me.txt_font_normal.Size = New System.Drawing.Size(240, 27)
        Me.txt_font_normal.TabIndex = 4
        '
        'lbl_stat_11
        '
        Me.lbl_stat_11.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_11.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_11.Location = New System.Drawing.Point(10, 57)
        Me.lbl_stat_11.Name = "lbl_stat_11"
        Me.lbl_stat_11.Size = New System.Drawing.Size(160, 26)
        Me.lbl_stat_11.TabIndex = 3
        Me.lbl_stat_11.Text = "x Font normal:"
        Me.lbl_stat_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_17
        '
        Me.lbl_stat_17.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_17.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_17.Location = New System.Drawing.Point(10, 10)
        Me.lbl_stat_17.Name = "lbl_stat_17"
        Me.lbl_stat_17.Size = New System.Drawing.Size(160, 26)
        Me.lbl_stat_17.TabIndex = 0
        Me.lbl_stat_17.Text = "x Naziv printera:"
        Me.lbl_stat_17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_naziv_printera
        '
        Me.txt_naziv_printera.BackColor = System.Drawing.Color.White
        Me.txt_naziv_printera.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_naziv_printera.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv_printera.Location = New System.Drawing.Point(173, 10)
        Me.txt_naziv_printera.MaxLength = 10
        Me.txt_naziv_printera.Name = "txt_naziv_printera"
        Me.txt_naziv_printera.ReadOnly = True
        Me.txt_naziv_printera.Size = New System.Drawing.Size(240, 27)
        Me.txt_naziv_printera.TabIndex = 1
        '
        'panel_old_printer
        '
        Me.panel_old_printer.Controls.Add(Me.txt_BrojPraznihLinija)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_3)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_10)
        Me.panel_old_printer.Controls.Add(Me.lbl_pisac_ID)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_2)
        Me.panel_old_printer.Controls.Add(Me.txt_port_nr)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_4)
        Me.panel_old_printer.Controls.Add(Me.lbl_printer_description)
        Me.panel_old_printer.Controls.Add(Me.btn_SpecCharCorrection_NE)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_5)
        Me.panel_old_printer.Controls.Add(Me.btn_SpecCharCorrection_DA)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_6)
        Me.panel_old_printer.Controls.Add(Me.txt_SpecCharCorrection)
        Me.panel_old_printer.Controls.Add(Me.txt_kasnjenje_tiska)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_8)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_7)
        Me.panel_old_printer.Controls.Add(Me.UltraButton_Select_Speed)
        Me.panel_old_printer.Controls.Add(Me.txt_kodna_stranica)
        Me.panel_old_printer.Controls.Add(Me.UltraButton_Select_Type)
        Me.panel_old_printer.Controls.Add(Me.txt_port_speed)
        Me.panel_old_printer.Controls.Add(Me.txt_tip)
        Me.panel_old_printer.Location = New System.Drawing.Point(8, 26)
        Me.panel_old_printer.Name = "panel_old_printer"
        Me.panel_old_printer.Size = New System.Drawing.Size(507, 350)
        Me.panel_old_printer.TabIndex = 1
        '
        'txt_BrojPraznihLinija
        '
        Me.txt_BrojPraznihLinija.BackColor = System.Drawing.Color.White
        Me.txt_BrojPraznihLinija.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_BrojPraznihLinija.ForeColor = System.Drawing.Color.Black
        Me.txt_BrojPraznihLinija.Location = New System.Drawing.Point(150, 310)
        Me.txt_BrojPraznihLinija.MaxLength = 5
        Me.txt_BrojPraznihLinija.Name = "txt_BrojPraznihLinija"
        Me.txt_BrojPraznihLinija.Size = New System.Drawing.Size(105, 27)
        Me.txt_BrojPraznihLinija.TabIndex = 23
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(10, 14)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_3.TabIndex = 0
        Me.lbl_stat_3.Text = "x Tip pisaca:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_10
        '
        Me.lbl_stat_10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_10.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_10.Location = New System.Drawing.Point(10, 309)
        Me.lbl_stat_10.Name = "lbl_stat_10"
        Me.lbl_stat_10.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_10.TabIndex = 22
        Me.lbl_stat_10.Text = "x Broj zavrsnih praznih redova:"
        Me.lbl_stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pisac_ID
        '
        Me.lbl_pisac_ID.AutoEllipsis = True
        Me.lbl_pisac_ID.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_pisac_ID.ForeColor = System.Drawing.Color.White
        Me.lbl_pisac_ID.Location = New System.Drawing.Point(6, 14)
        Me.lbl_pisac_ID.Name = "lbl_pisac_ID"
        Me.lbl_pisac_ID.Size = New System.Drawing.Size(37, 31)
        Me.lbl_pisac_ID.TabIndex = 0
        Me.lbl_pisac_ID.Text = "ID"
        Me.lbl_pisac_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_pisac_ID.Visible = False
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(10, 99)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_2.TabIndex = 5
        Me.lbl_stat_2.Text = "x Broj porta:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_port_nr
        '
        Me.txt_port_nr.BackColor = System.Drawing.Color.White
        Me.txt_port_nr.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_port_nr.ForeColor = System.Drawing.Color.Black
        Me.txt_port_nr.Location = New System.Drawing.Point(150, 100)
        Me.txt_port_nr.MaxLength = 2
        Me.txt_port_nr.Name = "txt_port_nr"
        Me.txt_port_nr.Size = New System.Drawing.Size(105, 27)
        Me.txt_port_nr.TabIndex = 6
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(10, 55)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_4.TabIndex = 3
        Me.lbl_stat_4.Text = "x Opis:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_printer_description
        '
        Me.lbl_printer_description.AutoEllipsis = True
        Me.lbl_printer_description.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_printer_description.ForeColor = System.Drawing.Color.White
        Me.lbl_printer_description.Location = New System.Drawing.Point(148, 55)
        Me.lbl_printer_description.Name = "lbl_printer_description"
        Me.lbl_printer_description.Size = New System.Drawing.Size(350, 31)
        Me.lbl_printer_description.TabIndex = 4
        Me.lbl_printer_description.Text = "x SAMSUNG C34543:"
        Me.lbl_printer_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_SpecCharCorrection_NE
        '
        Me.btn_SpecCharCorrection_NE.AcceptsFocus = False
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_SpecCharCorrection_NE.Appearance = Appearance35
        Me.btn_SpecCharCorrection_NE.Location = New System.Drawing.Point(346, 268)
        Me.btn_SpecCharCorrection_NE.Name = "btn_SpecCharCorrection_NE"
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_SpecCharCorrection_NE.PressedAppearance = Appearance36
        Me.btn_SpecCharCorrection_NE.Size = New System.Drawing.Size(70, 36)
        Me.btn_SpecCharCorrection_NE.TabIndex = 17
        Me.btn_SpecCharCorrection_NE.Text = "x NE"
        Me.btn_SpecCharCorrection_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(10, 143)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_5.TabIndex = 7
        Me.lbl_stat_5.Text = "x Brzina porta:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_SpecCharCorrection_DA
        '
        Me.btn_SpecCharCorrection_DA.AcceptsFocus = False
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_SpecCharCorrection_DA.Appearance = Appearance37
        Me.btn_SpecCharCorrection_DA.Location = New System.Drawing.Point(265, 268)
        Me.btn_SpecCharCorrection_DA.Name = "btn_SpecCharCorrection_DA"
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_SpecCharCorrection_DA.PressedAppearance = Appearance38
        Me.btn_SpecCharCorrection_DA.Size = New System.Drawing.Size(70, 36)
        Me.btn_SpecCharCorrection_DA.TabIndex = 16
        Me.btn_SpecCharCorrection_DA.Text = "x DA"
        Me.btn_SpecCharCorrection_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(10, 187)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_6.TabIndex = 10
        Me.lbl_stat_6.Text = "x Kasnjenje (ms):"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_SpecCharCorrection
        '
        Me.txt_SpecCharCorrection.BackColor = System.Drawing.Color.White
        Me.txt_SpecCharCorrection.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_SpecCharCorrection.ForeColor = System.Drawing.Color.Black
        Me.txt_SpecCharCorrection.Location = New System.Drawing.Point(150, 270)
        Me.txt_SpecCharCorrection.MaxLength = 1
        Me.txt_SpecCharCorrection.Name = "txt_SpecCharCorrection"
        Me.txt_SpecCharCorrection.Size = New System.Drawing.Size(105, 27)
        Me.txt_SpecCharCorrection.TabIndex = 15
        '
        'txt_kasnjenje_tiska
        '
        Me.txt_kasnjenje_tiska.BackColor = System.Drawing.Color.White
        Me.txt_kasnjenje_tiska.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_kasnjenje_tiska.ForeColor = System.Drawing.Color.Black
        Me.txt_kasnjenje_tiska.Location = New System.Drawing.Point(150, 188)
        Me.txt_kasnjenje_tiska.MaxLength = 5
        Me.txt_kasnjenje_tiska.Name = "txt_kasnjenje_tiska"
        Me.txt_kasnjenje_tiska.Size = New System.Drawing.Size(105, 27)
        Me.txt_kasnjenje_tiska.TabIndex = 11
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(10, 269)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_8.TabIndex = 14
        Me.lbl_stat_8.Text = "x Korekcija slova:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(10, 231)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_7.TabIndex = 12
        Me.lbl_stat_7.Text = "x Kodna stranica:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Select_Speed
        '
        Me.UltraButton_Select_Speed.AcceptsFocus = False
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.White
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Speed.Appearance = Appearance39
        Me.UltraButton_Select_Speed.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Speed.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Speed.Location = New System.Drawing.Point(420, 139)
        Me.UltraButton_Select_Speed.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Speed.Name = "UltraButton_Select_Speed"
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Speed.PressedAppearance = Appearance40
        Me.UltraButton_Select_Speed.Size = New System.Drawing.Size(70, 36)
        Me.UltraButton_Select_Speed.TabIndex = 9
        Me.UltraButton_Select_Speed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_kodna_stranica
        '
        Me.txt_kodna_stranica.BackColor = System.Drawing.Color.White
        Me.txt_kodna_stranica.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_kodna_stranica.ForeColor = System.Drawing.Color.Black
        Me.txt_kodna_stranica.Location = New System.Drawing.Point(150, 232)
        Me.txt_kodna_stranica.MaxLength = 5
        Me.txt_kodna_stranica.Name = "txt_kodna_stranica"
        Me.txt_kodna_stranica.Size = New System.Drawing.Size(105, 27)
        Me.txt_kodna_stranica.TabIndex = 13
        '
        'UltraButton_Select_Type
        '
        Me.UltraButton_Select_Type.AcceptsFocus = False
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.White
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Type.Appearance = Appearance41
        Me.UltraButton_Select_Type.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Type.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Type.Location = New System.Drawing.Point(420, 12)
        Me.UltraButton_Select_Type.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Type.Name = "UltraButton_Select_Type"
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Type.PressedAppearance = Appearance42
        Me.UltraButton_Select_Type.Size = New System.Drawing.Size(70, 36)
        Me.UltraButton_Select_Type.TabIndex = 2
        Me.UltraButton_Select_Type.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_port_speed
        '
        Me.txt_port_speed.BackColor = System.Drawing.Color.White
        Me.txt_port_speed.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txt_port_speed.ForeColor = System.Drawing.Color.Black
        Me.txt_port_speed.Location = New System.Drawing.Point(150, 144)
        Me.txt_port_speed.MaxLength = 10
        Me.txt_port_speed.Name = "txt_port_speed"
        Me.txt_port_speed.ReadOnly = True
        Me.txt_port_speed.Size = New System.Drawing.Size(261, 27)
        Me.txt_port_speed.TabIndex = 8
        '
        'txt_tip
        '
        Me.txt_tip.BackColor = System.Drawing.Color.White
        Me.txt_tip.ForeColor = System.Drawing.Color.Black
        Me.txt_tip.Location = New System.Drawing.Point(150, 15)
        Me.txt_tip.MaxLength = 40
        Me.txt_tip.Name = "txt_tip"
        Me.txt_tip.ReadOnly = True
        Me.txt_tip.Size = New System.Drawing.Size(261, 30)
        Me.txt_tip.TabIndex = 1
        '
        'UltraButton_Select_Interface
        '
        Me.UltraButton_Select_Interface.AcceptsFocus = False
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.ForeColor = System.Drawing.Color.White
        Appearance43.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance43.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Interface.Appearance = Appearance43
        Me.UltraButton_Select_Interface.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Interface.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Interface.Location = New System.Drawing.Point(451, 143)
        Me.UltraButton_Select_Interface.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Interface.Name = "UltraButton_Select_Interface"
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Interface.PressedAppearance = Appearance44
        Me.UltraButton_Select_Interface.Size = New System.Drawing.Size(70, 36)
        Me.UltraButton_Select_Interface.TabIndex = 7
        Me.UltraButton_Select_Interface.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_sucelje
        '
        Me.txt_sucelje.BackColor = System.Drawing.Color.White
        Me.txt_sucelje.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_sucelje.ForeColor = System.Drawing.Color.Black
        Me.txt_sucelje.Location = New System.Drawing.Point(195, 147)
        Me.txt_sucelje.MaxLength = 40
        Me.txt_sucelje.Name = "txt_sucelje"
        Me.txt_sucelje.ReadOnly = True
        Me.txt_sucelje.Size = New System.Drawing.Size(248, 27)
        Me.txt_sucelje.TabIndex = 6
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.White
        Appearance45.Image = CType(resources.GetObject("Appearance45.Image"), Object)
        Appearance45.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance45.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance45
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(325, 573)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance46
        Me.UltraButton_OK.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_OK.TabIndex = 14
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 625)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(538, 26)
        Me.lbl_F_options_2.TabIndex = 9
        Me.lbl_F_options_2.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 599)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(538, 26)
        Me.lbl_F_options_1.TabIndex = 10
        Me.lbl_F_options_1.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Select_MjIzdavanja
        '
        Me.UltraButton_Select_MjIzdavanja.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_MjIzdavanja.Appearance = Appearance1
        Me.UltraButton_Select_MjIzdavanja.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_MjIzdavanja.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_MjIzdavanja.Location = New System.Drawing.Point(451, 104)
        Me.UltraButton_Select_MjIzdavanja.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_MjIzdavanja.Name = "UltraButton_Select_MjIzdavanja"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_MjIzdavanja.PressedAppearance = Appearance2
        Me.UltraButton_Select_MjIzdavanja.Size = New System.Drawing.Size(70, 36)
        Me.UltraButton_Select_MjIzdavanja.TabIndex = 4
        Me.UltraButton_Select_MjIzdavanja.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_mjesto_izdavanja_name
        '
        Me.txt_mjesto_izdavanja_name.BackColor = System.Drawing.Color.White
        Me.txt_mjesto_izdavanja_name.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_mjesto_izdavanja_name.ForeColor = System.Drawing.Color.Black
        Me.txt_mjesto_izdavanja_name.Location = New System.Drawing.Point(195, 108)
        Me.txt_mjesto_izdavanja_name.MaxLength = 40
        Me.txt_mjesto_izdavanja_name.Name = "txt_mjesto_izdavanja_name"
        Me.txt_mjesto_izdavanja_name.ReadOnly = True
        Me.txt_mjesto_izdavanja_name.Size = New System.Drawing.Size(248, 27)
        Me.txt_mjesto_izdavanja_name.TabIndex = 3
        '
        'lbl_mjesto_izdavanja_ID
        '
        Me.lbl_mjesto_izdavanja_ID.AutoEllipsis = True
        Me.lbl_mjesto_izdavanja_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_mjesto_izdavanja_ID.ForeColor = System.Drawing.Color.White
        Me.lbl_mjesto_izdavanja_ID.Location = New System.Drawing.Point(10, 133)
        Me.lbl_mjesto_izdavanja_ID.Name = "lbl_mjesto_izdavanja_ID"
        Me.lbl_mjesto_izdavanja_ID.Size = New System.Drawing.Size(60, 11)
        Me.lbl_mjesto_izdavanja_ID.TabIndex = 1
        Me.lbl_mjesto_izdavanja_ID.Text = "ID"
        Me.lbl_mjesto_izdavanja_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_mjesto_izdavanja_ID.Visible = False
        '
        'PictureBox_Print
        '
        Me.PictureBox_Print.Image = CType(resources.GetObject("PictureBox_Print.Image"), System.Drawing.Image)
        Me.PictureBox_Print.Location = New System.Drawing.Point(434, 5)
        Me.PictureBox_Print.Name = "PictureBox_Print"
        Me.PictureBox_Print.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox_Print.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Print.TabIndex = 16
        Me.PictureBox_Print.TabStop = False
        '
        'lbl_stat_00
        '
        Me.lbl_stat_00.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_00.Location = New System.Drawing.Point(10, 107)
        Me.lbl_stat_00.Name = "lbl_stat_00"
        Me.lbl_stat_00.Size = New System.Drawing.Size(179, 31)
        Me.lbl_stat_00.TabIndex = 2
        Me.lbl_stat_00.Text = "x Mjesto izdavanja:"
        Me.lbl_stat_00.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_01
        '
        Me.lbl_stat_01.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_01.Location = New System.Drawing.Point(10, 146)
        Me.lbl_stat_01.Name = "lbl_stat_01"
        Me.lbl_stat_01.Size = New System.Drawing.Size(179, 31)
        Me.lbl_stat_01.TabIndex = 5
        Me.lbl_stat_01.Text = "x Sucelje pisaca:"
        Me.lbl_stat_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(538, 652)
        Me.Controls.Add(Me.UltraButton_Select_Interface)
        Me.Controls.Add(Me.lbl_mjesto_izdavanja_ID)
        Me.Controls.Add(Me.UltraButton_Select_MjIzdavanja)
        Me.Controls.Add(Me.lbl_stat_01)
        Me.Controls.Add(Me.lbl_stat_00)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.PictureBox_Print)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.GroupBoxMain)
        Me.Controls.Add(Me.txt_mjesto_izdavanja_name)
        Me.Controls.Add(Me.txt_sucelje)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Ispis_PRINTER_NARUDZBA_POS_Item"
        Me.GroupBoxMain.ResumeLayout(False)
        Me.panel_windows_printer.ResumeLayout(False)
        Me.panel_windows_printer.PerformLayout()
        Me.panel_old_printer.ResumeLayout(False)
        Me.panel_old_printer.PerformLayout()
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
