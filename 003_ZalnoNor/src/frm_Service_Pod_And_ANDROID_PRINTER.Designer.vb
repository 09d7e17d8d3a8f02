Partial Class frm_Service_Pod_And_ANDROID_PRINTER
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_And_ANDROID_PRINTER))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.PictureBox_Print = New System.Windows.Forms.PictureBox()
        Me.UltraButton_Select_Interface = New Infragistics.Win.Misc.UltraButton()
        Me.txt_sucelje = New System.Windows.Forms.TextBox()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_sucelje = New System.Windows.Forms.Label()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_TestPrint = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Izmjena = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.GroupBoxMain = New System.Windows.Forms.GroupBox()
        Me.panel_old_printer = New System.Windows.Forms.Panel()
        Me.txt_BrojPraznihLinija = New System.Windows.Forms.TextBox()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_BrojPraznihLinija = New System.Windows.Forms.Label()
        Me.lbl_pisac_ID = New System.Windows.Forms.Label()
        Me.lbl_stat_9 = New System.Windows.Forms.Label()
        Me.btn_SpecCharCorrection_NE = New Infragistics.Win.Misc.UltraButton()
        Me.txt_tip = New System.Windows.Forms.TextBox()
        Me.btn_SpecCharCorrection_DA = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Select_Type = New Infragistics.Win.Misc.UltraButton()
        Me.txt_SpecCharCorrection = New System.Windows.Forms.TextBox()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_SpecCharCorrection = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.txt_port_nr = New System.Windows.Forms.TextBox()
        Me.txt_kodna_stranica = New System.Windows.Forms.TextBox()
        Me.UltraButton_Select_Speed = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_kodna_stranica = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.txt_port_speed = New System.Windows.Forms.TextBox()
        Me.txt_kasnjenje_tiska = New System.Windows.Forms.TextBox()
        Me.lbl_port_speed = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_kasnjenje_tiska = New System.Windows.Forms.Label()
        Me.lbl_printer_description = New System.Windows.Forms.Label()
        Me.lbl_tip = New System.Windows.Forms.Label()
        Me.lbl_port_nr = New System.Windows.Forms.Label()
        Me.panel_windows_printer = New System.Windows.Forms.Panel()
        Me.lbl_stat_17 = New System.Windows.Forms.Label()
        Me.txt_sirina_trake = New System.Windows.Forms.TextBox()
        Me.lbl_stat_19 = New System.Windows.Forms.Label()
        Me.lbl_sirina_trake = New System.Windows.Forms.Label()
        Me.txt_lijeva_margina = New System.Windows.Forms.TextBox()
        Me.lbl_stat_18 = New System.Windows.Forms.Label()
        Me.lbl_lijeva_margina = New System.Windows.Forms.Label()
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
        Me.lbl_stat_10 = New System.Windows.Forms.Label()
        Me.lbl_size_font_bold_2 = New System.Windows.Forms.Label()
        Me.lbl_font_bold_2 = New System.Windows.Forms.Label()
        Me.lbl_size_font_bold_1 = New System.Windows.Forms.Label()
        Me.lbl_font_bold_1 = New System.Windows.Forms.Label()
        Me.lbl_size_font_normal = New System.Windows.Forms.Label()
        Me.lbl_font_normal = New System.Windows.Forms.Label()
        Me.txt_naziv_printera = New System.Windows.Forms.TextBox()
        Me.lbl_naziv_printera = New System.Windows.Forms.Label()
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxMain.SuspendLayout()
        Me.panel_old_printer.SuspendLayout()
        Me.panel_windows_printer.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance1
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(120, 573)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(103, 72)
        Me.UltraButton_down.TabIndex = 8
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(228, 573)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(103, 72)
        Me.UltraButton_up.TabIndex = 9
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance5
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(444, 573)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(103, 72)
        Me.UltraButton_Cancel.TabIndex = 11
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(12, 9)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(433, 91)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x POS tiskac description goes here"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance7
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(336, 573)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance8
        Me.UltraButton_OK.Size = New System.Drawing.Size(103, 72)
        Me.UltraButton_OK.TabIndex = 10
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox_Print
        '
        Me.PictureBox_Print.Image = CType(resources.GetObject("PictureBox_Print.Image"), System.Drawing.Image)
        Me.PictureBox_Print.Location = New System.Drawing.Point(455, 4)
        Me.PictureBox_Print.Name = "PictureBox_Print"
        Me.PictureBox_Print.Size = New System.Drawing.Size(96, 96)
        Me.PictureBox_Print.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_Print.TabIndex = 19
        Me.PictureBox_Print.TabStop = False
        '
        'UltraButton_Select_Interface
        '
        Me.UltraButton_Select_Interface.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Interface.Appearance = Appearance9
        Me.UltraButton_Select_Interface.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Interface.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Interface.Location = New System.Drawing.Point(465, 106)
        Me.UltraButton_Select_Interface.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Interface.Name = "UltraButton_Select_Interface"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Interface.PressedAppearance = Appearance10
        Me.UltraButton_Select_Interface.Size = New System.Drawing.Size(80, 45)
        Me.UltraButton_Select_Interface.TabIndex = 3
        Me.UltraButton_Select_Interface.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_sucelje
        '
        Me.txt_sucelje.BackColor = System.Drawing.Color.White
        Me.txt_sucelje.ForeColor = System.Drawing.Color.Black
        Me.txt_sucelje.Location = New System.Drawing.Point(120, 114)
        Me.txt_sucelje.MaxLength = 40
        Me.txt_sucelje.Name = "txt_sucelje"
        Me.txt_sucelje.ReadOnly = True
        Me.txt_sucelje.Size = New System.Drawing.Size(323, 30)
        Me.txt_sucelje.TabIndex = 2
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(12, 114)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(104, 31)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "x Sucelje:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sucelje
        '
        Me.lbl_sucelje.AutoEllipsis = True
        Me.lbl_sucelje.ForeColor = System.Drawing.Color.White
        Me.lbl_sucelje.Location = New System.Drawing.Point(118, 114)
        Me.lbl_sucelje.Name = "lbl_sucelje"
        Me.lbl_sucelje.Size = New System.Drawing.Size(339, 31)
        Me.lbl_sucelje.TabIndex = 16
        Me.lbl_sucelje.Text = "x COM 12"
        Me.lbl_sucelje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance11
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(12, 573)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance12
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(103, 72)
        Me.UltraButton_Keyboard.TabIndex = 7
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_TestPrint
        '
        Me.UltraButton_TestPrint.AcceptsFocus = False
        Me.UltraButton_TestPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_TestPrint.Appearance = Appearance13
        Me.UltraButton_TestPrint.Location = New System.Drawing.Point(229, 573)
        Me.UltraButton_TestPrint.Name = "UltraButton_TestPrint"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_TestPrint.PressedAppearance = Appearance14
        Me.UltraButton_TestPrint.Size = New System.Drawing.Size(209, 72)
        Me.UltraButton_TestPrint.TabIndex = 21
        Me.UltraButton_TestPrint.Text = "xTest print"
        Me.UltraButton_TestPrint.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Izmjena
        '
        Me.UltraButton_Izmjena.AcceptsFocus = False
        Me.UltraButton_Izmjena.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.Appearance = Appearance15
        Me.UltraButton_Izmjena.Location = New System.Drawing.Point(12, 573)
        Me.UltraButton_Izmjena.Name = "UltraButton_Izmjena"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.PressedAppearance = Appearance16
        Me.UltraButton_Izmjena.Size = New System.Drawing.Size(211, 72)
        Me.UltraButton_Izmjena.TabIndex = 18
        Me.UltraButton_Izmjena.Text = "xIzmjena"
        Me.UltraButton_Izmjena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(2, 599)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(552, 26)
        Me.lbl_F_options_1.TabIndex = 6
        Me.lbl_F_options_1.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(2, 625)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(552, 26)
        Me.lbl_F_options_2.TabIndex = 5
        Me.lbl_F_options_2.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBoxMain
        '
        Me.GroupBoxMain.Controls.Add(Me.panel_old_printer)
        Me.GroupBoxMain.Controls.Add(Me.panel_windows_printer)
        Me.GroupBoxMain.ForeColor = System.Drawing.Color.Khaki
        Me.GroupBoxMain.Location = New System.Drawing.Point(11, 156)
        Me.GroupBoxMain.Name = "GroupBoxMain"
        Me.GroupBoxMain.Size = New System.Drawing.Size(534, 412)
        Me.GroupBoxMain.TabIndex = 4
        Me.GroupBoxMain.TabStop = False
        Me.GroupBoxMain.Text = "x Podaci o pisacu"
        '
        'panel_old_printer
        '
        Me.panel_old_printer.Controls.Add(Me.txt_BrojPraznihLinija)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_3)
        Me.panel_old_printer.Controls.Add(Me.lbl_BrojPraznihLinija)
        Me.panel_old_printer.Controls.Add(Me.lbl_pisac_ID)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_9)
        Me.panel_old_printer.Controls.Add(Me.btn_SpecCharCorrection_NE)
        Me.panel_old_printer.Controls.Add(Me.txt_tip)
        Me.panel_old_printer.Controls.Add(Me.btn_SpecCharCorrection_DA)
        Me.panel_old_printer.Controls.Add(Me.UltraButton_Select_Type)
        Me.panel_old_printer.Controls.Add(Me.txt_SpecCharCorrection)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_2)
        Me.panel_old_printer.Controls.Add(Me.lbl_SpecCharCorrection)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_8)
        Me.panel_old_printer.Controls.Add(Me.txt_port_nr)
        Me.panel_old_printer.Controls.Add(Me.txt_kodna_stranica)
        Me.panel_old_printer.Controls.Add(Me.UltraButton_Select_Speed)
        Me.panel_old_printer.Controls.Add(Me.lbl_kodna_stranica)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_5)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_7)
        Me.panel_old_printer.Controls.Add(Me.txt_port_speed)
        Me.panel_old_printer.Controls.Add(Me.txt_kasnjenje_tiska)
        Me.panel_old_printer.Controls.Add(Me.lbl_port_speed)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_6)
        Me.panel_old_printer.Controls.Add(Me.lbl_stat_4)
        Me.panel_old_printer.Controls.Add(Me.lbl_kasnjenje_tiska)
        Me.panel_old_printer.Controls.Add(Me.lbl_printer_description)
        Me.panel_old_printer.Controls.Add(Me.lbl_tip)
        Me.panel_old_printer.Controls.Add(Me.lbl_port_nr)
        Me.panel_old_printer.Location = New System.Drawing.Point(10, 25)
        Me.panel_old_printer.Name = "panel_old_printer"
        Me.panel_old_printer.Size = New System.Drawing.Size(516, 381)
        Me.panel_old_printer.TabIndex = 0
        '
        'txt_BrojPraznihLinija
        '
        Me.txt_BrojPraznihLinija.BackColor = System.Drawing.Color.White
        Me.txt_BrojPraznihLinija.ForeColor = System.Drawing.Color.Black
        Me.txt_BrojPraznihLinija.Location = New System.Drawing.Point(150, 332)
        Me.txt_BrojPraznihLinija.MaxLength = 2
        Me.txt_BrojPraznihLinija.Name = "txt_BrojPraznihLinija"
        Me.txt_BrojPraznihLinija.Size = New System.Drawing.Size(105, 30)
        Me.txt_BrojPraznihLinija.TabIndex = 25
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(10, 17)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_3.TabIndex = 1
        Me.lbl_stat_3.Text = "x Tip pisaca:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_BrojPraznihLinija
        '
        Me.lbl_BrojPraznihLinija.AutoEllipsis = True
        Me.lbl_BrojPraznihLinija.ForeColor = System.Drawing.Color.White
        Me.lbl_BrojPraznihLinija.Location = New System.Drawing.Point(149, 331)
        Me.lbl_BrojPraznihLinija.Name = "lbl_BrojPraznihLinija"
        Me.lbl_BrojPraznihLinija.Size = New System.Drawing.Size(360, 31)
        Me.lbl_BrojPraznihLinija.TabIndex = 26
        Me.lbl_BrojPraznihLinija.Text = "x1234567890"
        Me.lbl_BrojPraznihLinija.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pisac_ID
        '
        Me.lbl_pisac_ID.AutoEllipsis = True
        Me.lbl_pisac_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pisac_ID.ForeColor = System.Drawing.Color.White
        Me.lbl_pisac_ID.Location = New System.Drawing.Point(10, 4)
        Me.lbl_pisac_ID.Name = "lbl_pisac_ID"
        Me.lbl_pisac_ID.Size = New System.Drawing.Size(38, 10)
        Me.lbl_pisac_ID.TabIndex = 0
        Me.lbl_pisac_ID.Text = "ID"
        Me.lbl_pisac_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_pisac_ID.Visible = False
        '
        'lbl_stat_9
        '
        Me.lbl_stat_9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_9.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_9.Location = New System.Drawing.Point(10, 329)
        Me.lbl_stat_9.Name = "lbl_stat_9"
        Me.lbl_stat_9.Size = New System.Drawing.Size(137, 36)
        Me.lbl_stat_9.TabIndex = 24
        Me.lbl_stat_9.Text = "x Broj zavrsnih praznih redova:"
        Me.lbl_stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_SpecCharCorrection_NE
        '
        Me.btn_SpecCharCorrection_NE.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_SpecCharCorrection_NE.Appearance = Appearance17
        Me.btn_SpecCharCorrection_NE.Location = New System.Drawing.Point(346, 287)
        Me.btn_SpecCharCorrection_NE.Name = "btn_SpecCharCorrection_NE"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_SpecCharCorrection_NE.PressedAppearance = Appearance18
        Me.btn_SpecCharCorrection_NE.Size = New System.Drawing.Size(75, 33)
        Me.btn_SpecCharCorrection_NE.TabIndex = 23
        Me.btn_SpecCharCorrection_NE.Text = "x NE"
        Me.btn_SpecCharCorrection_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_tip
        '
        Me.txt_tip.BackColor = System.Drawing.Color.White
        Me.txt_tip.ForeColor = System.Drawing.Color.Black
        Me.txt_tip.Location = New System.Drawing.Point(150, 18)
        Me.txt_tip.MaxLength = 40
        Me.txt_tip.Name = "txt_tip"
        Me.txt_tip.ReadOnly = True
        Me.txt_tip.Size = New System.Drawing.Size(261, 30)
        Me.txt_tip.TabIndex = 2
        '
        'btn_SpecCharCorrection_DA
        '
        Me.btn_SpecCharCorrection_DA.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_SpecCharCorrection_DA.Appearance = Appearance19
        Me.btn_SpecCharCorrection_DA.Location = New System.Drawing.Point(265, 287)
        Me.btn_SpecCharCorrection_DA.Name = "btn_SpecCharCorrection_DA"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_SpecCharCorrection_DA.PressedAppearance = Appearance20
        Me.btn_SpecCharCorrection_DA.Size = New System.Drawing.Size(75, 33)
        Me.btn_SpecCharCorrection_DA.TabIndex = 22
        Me.btn_SpecCharCorrection_DA.Text = "x DA"
        Me.btn_SpecCharCorrection_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_Type
        '
        Me.UltraButton_Select_Type.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.White
        Appearance21.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Type.Appearance = Appearance21
        Me.UltraButton_Select_Type.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Type.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Type.Location = New System.Drawing.Point(432, 11)
        Me.UltraButton_Select_Type.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Type.Name = "UltraButton_Select_Type"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Type.PressedAppearance = Appearance22
        Me.UltraButton_Select_Type.Size = New System.Drawing.Size(80, 45)
        Me.UltraButton_Select_Type.TabIndex = 4
        Me.UltraButton_Select_Type.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_SpecCharCorrection
        '
        Me.txt_SpecCharCorrection.BackColor = System.Drawing.Color.White
        Me.txt_SpecCharCorrection.ForeColor = System.Drawing.Color.Black
        Me.txt_SpecCharCorrection.Location = New System.Drawing.Point(150, 288)
        Me.txt_SpecCharCorrection.MaxLength = 1
        Me.txt_SpecCharCorrection.Name = "txt_SpecCharCorrection"
        Me.txt_SpecCharCorrection.Size = New System.Drawing.Size(105, 30)
        Me.txt_SpecCharCorrection.TabIndex = 21
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(10, 105)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_2.TabIndex = 7
        Me.lbl_stat_2.Text = "x Broj porta:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_SpecCharCorrection
        '
        Me.lbl_SpecCharCorrection.AutoEllipsis = True
        Me.lbl_SpecCharCorrection.ForeColor = System.Drawing.Color.White
        Me.lbl_SpecCharCorrection.Location = New System.Drawing.Point(149, 287)
        Me.lbl_SpecCharCorrection.Name = "lbl_SpecCharCorrection"
        Me.lbl_SpecCharCorrection.Size = New System.Drawing.Size(360, 31)
        Me.lbl_SpecCharCorrection.TabIndex = 26
        Me.lbl_SpecCharCorrection.Text = "x1234567890"
        Me.lbl_SpecCharCorrection.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(10, 287)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_8.TabIndex = 20
        Me.lbl_stat_8.Text = "x Korekcija slova:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_port_nr
        '
        Me.txt_port_nr.BackColor = System.Drawing.Color.White
        Me.txt_port_nr.ForeColor = System.Drawing.Color.Black
        Me.txt_port_nr.Location = New System.Drawing.Point(150, 106)
        Me.txt_port_nr.MaxLength = 2
        Me.txt_port_nr.Name = "txt_port_nr"
        Me.txt_port_nr.Size = New System.Drawing.Size(105, 30)
        Me.txt_port_nr.TabIndex = 8
        '
        'txt_kodna_stranica
        '
        Me.txt_kodna_stranica.BackColor = System.Drawing.Color.White
        Me.txt_kodna_stranica.ForeColor = System.Drawing.Color.Black
        Me.txt_kodna_stranica.Location = New System.Drawing.Point(150, 244)
        Me.txt_kodna_stranica.MaxLength = 5
        Me.txt_kodna_stranica.Name = "txt_kodna_stranica"
        Me.txt_kodna_stranica.Size = New System.Drawing.Size(105, 30)
        Me.txt_kodna_stranica.TabIndex = 18
        '
        'UltraButton_Select_Speed
        '
        Me.UltraButton_Select_Speed.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Speed.Appearance = Appearance23
        Me.UltraButton_Select_Speed.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Speed.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Speed.Location = New System.Drawing.Point(432, 146)
        Me.UltraButton_Select_Speed.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Speed.Name = "UltraButton_Select_Speed"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Speed.PressedAppearance = Appearance24
        Me.UltraButton_Select_Speed.Size = New System.Drawing.Size(80, 45)
        Me.UltraButton_Select_Speed.TabIndex = 13
        Me.UltraButton_Select_Speed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_kodna_stranica
        '
        Me.lbl_kodna_stranica.AutoEllipsis = True
        Me.lbl_kodna_stranica.ForeColor = System.Drawing.Color.White
        Me.lbl_kodna_stranica.Location = New System.Drawing.Point(149, 243)
        Me.lbl_kodna_stranica.Name = "lbl_kodna_stranica"
        Me.lbl_kodna_stranica.Size = New System.Drawing.Size(360, 31)
        Me.lbl_kodna_stranica.TabIndex = 19
        Me.lbl_kodna_stranica.Text = "x1234567890"
        Me.lbl_kodna_stranica.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(10, 152)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_5.TabIndex = 10
        Me.lbl_stat_5.Text = "x Brzina porta:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(10, 243)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_7.TabIndex = 17
        Me.lbl_stat_7.Text = "x Kodna stranica:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_port_speed
        '
        Me.txt_port_speed.BackColor = System.Drawing.Color.White
        Me.txt_port_speed.ForeColor = System.Drawing.Color.Black
        Me.txt_port_speed.Location = New System.Drawing.Point(150, 154)
        Me.txt_port_speed.MaxLength = 10
        Me.txt_port_speed.Name = "txt_port_speed"
        Me.txt_port_speed.ReadOnly = True
        Me.txt_port_speed.Size = New System.Drawing.Size(261, 30)
        Me.txt_port_speed.TabIndex = 11
        '
        'txt_kasnjenje_tiska
        '
        Me.txt_kasnjenje_tiska.BackColor = System.Drawing.Color.White
        Me.txt_kasnjenje_tiska.ForeColor = System.Drawing.Color.Black
        Me.txt_kasnjenje_tiska.Location = New System.Drawing.Point(150, 201)
        Me.txt_kasnjenje_tiska.MaxLength = 5
        Me.txt_kasnjenje_tiska.Name = "txt_kasnjenje_tiska"
        Me.txt_kasnjenje_tiska.Size = New System.Drawing.Size(105, 30)
        Me.txt_kasnjenje_tiska.TabIndex = 15
        '
        'lbl_port_speed
        '
        Me.lbl_port_speed.AutoEllipsis = True
        Me.lbl_port_speed.ForeColor = System.Drawing.Color.White
        Me.lbl_port_speed.Location = New System.Drawing.Point(149, 153)
        Me.lbl_port_speed.Name = "lbl_port_speed"
        Me.lbl_port_speed.Size = New System.Drawing.Size(275, 31)
        Me.lbl_port_speed.TabIndex = 12
        Me.lbl_port_speed.Text = "x1234567"
        Me.lbl_port_speed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(10, 200)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_6.TabIndex = 14
        Me.lbl_stat_6.Text = "x Kasnjenje (ms):"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(10, 58)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(137, 31)
        Me.lbl_stat_4.TabIndex = 5
        Me.lbl_stat_4.Text = "x Opis:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kasnjenje_tiska
        '
        Me.lbl_kasnjenje_tiska.AutoEllipsis = True
        Me.lbl_kasnjenje_tiska.ForeColor = System.Drawing.Color.White
        Me.lbl_kasnjenje_tiska.Location = New System.Drawing.Point(149, 200)
        Me.lbl_kasnjenje_tiska.Name = "lbl_kasnjenje_tiska"
        Me.lbl_kasnjenje_tiska.Size = New System.Drawing.Size(360, 31)
        Me.lbl_kasnjenje_tiska.TabIndex = 16
        Me.lbl_kasnjenje_tiska.Text = "x1234567890"
        Me.lbl_kasnjenje_tiska.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_printer_description
        '
        Me.lbl_printer_description.AutoEllipsis = True
        Me.lbl_printer_description.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_printer_description.ForeColor = System.Drawing.Color.White
        Me.lbl_printer_description.Location = New System.Drawing.Point(149, 58)
        Me.lbl_printer_description.Name = "lbl_printer_description"
        Me.lbl_printer_description.Size = New System.Drawing.Size(360, 31)
        Me.lbl_printer_description.TabIndex = 6
        Me.lbl_printer_description.Text = "x SAMSUNG C34543:"
        Me.lbl_printer_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tip
        '
        Me.lbl_tip.AutoEllipsis = True
        Me.lbl_tip.ForeColor = System.Drawing.Color.White
        Me.lbl_tip.Location = New System.Drawing.Point(149, 17)
        Me.lbl_tip.Name = "lbl_tip"
        Me.lbl_tip.Size = New System.Drawing.Size(275, 31)
        Me.lbl_tip.TabIndex = 3
        Me.lbl_tip.Text = "x SAMSUNG C34543:"
        Me.lbl_tip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_port_nr
        '
        Me.lbl_port_nr.AutoEllipsis = True
        Me.lbl_port_nr.ForeColor = System.Drawing.Color.White
        Me.lbl_port_nr.Location = New System.Drawing.Point(149, 105)
        Me.lbl_port_nr.Name = "lbl_port_nr"
        Me.lbl_port_nr.Size = New System.Drawing.Size(360, 31)
        Me.lbl_port_nr.TabIndex = 9
        Me.lbl_port_nr.Text = "x1234567"
        Me.lbl_port_nr.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel_windows_printer
        '
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_17)
        Me.panel_windows_printer.Controls.Add(Me.txt_sirina_trake)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_19)
        Me.panel_windows_printer.Controls.Add(Me.lbl_sirina_trake)
        Me.panel_windows_printer.Controls.Add(Me.txt_lijeva_margina)
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_18)
        Me.panel_windows_printer.Controls.Add(Me.lbl_lijeva_margina)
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
        Me.panel_windows_printer.Controls.Add(Me.lbl_stat_10)
        Me.panel_windows_printer.Controls.Add(Me.lbl_size_font_bold_2)
        Me.panel_windows_printer.Controls.Add(Me.lbl_font_bold_2)
        Me.panel_windows_printer.Controls.Add(Me.lbl_size_font_bold_1)
        Me.panel_windows_printer.Controls.Add(Me.lbl_font_bold_1)
        Me.panel_windows_printer.Controls.Add(Me.lbl_size_font_normal)
        Me.panel_windows_printer.Controls.Add(Me.lbl_font_normal)
        Me.panel_windows_printer.Controls.Add(Me.txt_naziv_printera)
        Me.panel_windows_printer.Controls.Add(Me.lbl_naziv_printera)
        Me.panel_windows_printer.Location = New System.Drawing.Point(10, 25)
        Me.panel_windows_printer.Name = "panel_windows_printer"
        Me.panel_windows_printer.Size = New System.Drawing.Size(516, 381)
        Me.panel_windows_printer.TabIndex = 0
        '
        'lbl_stat_17
        '
        Me.lbl_stat_17.Font = New System.Drawing.Font("Dotum", 8.25!)
        Me.lbl_stat_17.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_17.Location = New System.Drawing.Point(7, 274)
        Me.lbl_stat_17.Name = "lbl_stat_17"
        Me.lbl_stat_17.Size = New System.Drawing.Size(506, 38)
        Me.lbl_stat_17.TabIndex = 30
        Me.lbl_stat_17.Text = resources.GetString("lbl_stat_17.Text")
        Me.lbl_stat_17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_sirina_trake
        '
        Me.txt_sirina_trake.BackColor = System.Drawing.Color.White
        Me.txt_sirina_trake.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.txt_sirina_trake.ForeColor = System.Drawing.Color.Black
        Me.txt_sirina_trake.Location = New System.Drawing.Point(173, 351)
        Me.txt_sirina_trake.MaxLength = 5
        Me.txt_sirina_trake.Name = "txt_sirina_trake"
        Me.txt_sirina_trake.Size = New System.Drawing.Size(75, 27)
        Me.txt_sirina_trake.TabIndex = 28
        '
        'lbl_stat_19
        '
        Me.lbl_stat_19.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_19.Location = New System.Drawing.Point(10, 351)
        Me.lbl_stat_19.Name = "lbl_stat_19"
        Me.lbl_stat_19.Size = New System.Drawing.Size(160, 28)
        Me.lbl_stat_19.TabIndex = 27
        Me.lbl_stat_19.Text = "x Širina trake:"
        Me.lbl_stat_19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sirina_trake
        '
        Me.lbl_sirina_trake.AutoEllipsis = True
        Me.lbl_sirina_trake.ForeColor = System.Drawing.Color.White
        Me.lbl_sirina_trake.Location = New System.Drawing.Point(171, 351)
        Me.lbl_sirina_trake.Name = "lbl_sirina_trake"
        Me.lbl_sirina_trake.Size = New System.Drawing.Size(258, 28)
        Me.lbl_sirina_trake.TabIndex = 29
        Me.lbl_sirina_trake.Text = "x12"
        Me.lbl_sirina_trake.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_lijeva_margina
        '
        Me.txt_lijeva_margina.BackColor = System.Drawing.Color.White
        Me.txt_lijeva_margina.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.txt_lijeva_margina.ForeColor = System.Drawing.Color.Black
        Me.txt_lijeva_margina.Location = New System.Drawing.Point(173, 319)
        Me.txt_lijeva_margina.MaxLength = 5
        Me.txt_lijeva_margina.Name = "txt_lijeva_margina"
        Me.txt_lijeva_margina.Size = New System.Drawing.Size(75, 27)
        Me.txt_lijeva_margina.TabIndex = 25
        '
        'lbl_stat_18
        '
        Me.lbl_stat_18.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_18.Location = New System.Drawing.Point(10, 319)
        Me.lbl_stat_18.Name = "lbl_stat_18"
        Me.lbl_stat_18.Size = New System.Drawing.Size(160, 28)
        Me.lbl_stat_18.TabIndex = 24
        Me.lbl_stat_18.Text = "x Lijeva margina:"
        Me.lbl_stat_18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_lijeva_margina
        '
        Me.lbl_lijeva_margina.AutoEllipsis = True
        Me.lbl_lijeva_margina.ForeColor = System.Drawing.Color.White
        Me.lbl_lijeva_margina.Location = New System.Drawing.Point(171, 319)
        Me.lbl_lijeva_margina.Name = "lbl_lijeva_margina"
        Me.lbl_lijeva_margina.Size = New System.Drawing.Size(258, 28)
        Me.lbl_lijeva_margina.TabIndex = 26
        Me.lbl_lijeva_margina.Text = "x12"
        Me.lbl_lijeva_margina.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_size_font_bold_2
        '
        Me.txt_size_font_bold_2.BackColor = System.Drawing.Color.White
        Me.txt_size_font_bold_2.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.txt_size_font_bold_2.ForeColor = System.Drawing.Color.Black
        Me.txt_size_font_bold_2.Location = New System.Drawing.Point(173, 235)
        Me.txt_size_font_bold_2.MaxLength = 2
        Me.txt_size_font_bold_2.Name = "txt_size_font_bold_2"
        Me.txt_size_font_bold_2.Size = New System.Drawing.Size(75, 27)
        Me.txt_size_font_bold_2.TabIndex = 22
        '
        'lbl_stat_16
        '
        Me.lbl_stat_16.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_16.Location = New System.Drawing.Point(10, 235)
        Me.lbl_stat_16.Name = "lbl_stat_16"
        Me.lbl_stat_16.Size = New System.Drawing.Size(160, 28)
        Me.lbl_stat_16.TabIndex = 21
        Me.lbl_stat_16.Text = "x Velicina fonta:"
        Me.lbl_stat_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_font_bold_2
        '
        Me.btn_font_bold_2.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_font_bold_2.Appearance = Appearance25
        Me.btn_font_bold_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_font_bold_2.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_font_bold_2.Location = New System.Drawing.Point(432, 199)
        Me.btn_font_bold_2.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_font_bold_2.Name = "btn_font_bold_2"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_font_bold_2.PressedAppearance = Appearance26
        Me.btn_font_bold_2.Size = New System.Drawing.Size(80, 45)
        Me.btn_font_bold_2.TabIndex = 0
        Me.btn_font_bold_2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_font_bold_2
        '
        Me.txt_font_bold_2.BackColor = System.Drawing.Color.White
        Me.txt_font_bold_2.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.txt_font_bold_2.ForeColor = System.Drawing.Color.Black
        Me.txt_font_bold_2.Location = New System.Drawing.Point(173, 202)
        Me.txt_font_bold_2.MaxLength = 10
        Me.txt_font_bold_2.Name = "txt_font_bold_2"
        Me.txt_font_bold_2.ReadOnly = True
        Me.txt_font_bold_2.Size = New System.Drawing.Size(249, 27)
        Me.txt_font_bold_2.TabIndex = 18
        '
        'lbl_stat_15
        '
        Me.lbl_stat_15.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_15.Location = New System.Drawing.Point(10, 202)
        Me.lbl_stat_15.Name = "lbl_stat_15"
        Me.lbl_stat_15.Size = New System.Drawing.Size(160, 28)
        Me.lbl_stat_15.TabIndex = 17
        Me.lbl_stat_15.Text = "x Font bold 2:"
        Me.lbl_stat_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_size_font_bold_1
        '
        Me.txt_size_font_bold_1.BackColor = System.Drawing.Color.White
        Me.txt_size_font_bold_1.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.txt_size_font_bold_1.ForeColor = System.Drawing.Color.Black
        Me.txt_size_font_bold_1.Location = New System.Drawing.Point(173, 166)
        Me.txt_size_font_bold_1.MaxLength = 2
        Me.txt_size_font_bold_1.Name = "txt_size_font_bold_1"
        Me.txt_size_font_bold_1.Size = New System.Drawing.Size(75, 27)
        Me.txt_size_font_bold_1.TabIndex = 15
        '
        'lbl_stat_14
        '
        Me.lbl_stat_14.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_14.Location = New System.Drawing.Point(10, 166)
        Me.lbl_stat_14.Name = "lbl_stat_14"
        Me.lbl_stat_14.Size = New System.Drawing.Size(160, 28)
        Me.lbl_stat_14.TabIndex = 14
        Me.lbl_stat_14.Text = "x Velicina fonta:"
        Me.lbl_stat_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_font_bold_1
        '
        Me.btn_font_bold_1.AcceptsFocus = False
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.White
        Appearance27.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_font_bold_1.Appearance = Appearance27
        Me.btn_font_bold_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_font_bold_1.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_font_bold_1.Location = New System.Drawing.Point(432, 130)
        Me.btn_font_bold_1.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_font_bold_1.Name = "btn_font_bold_1"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_font_bold_1.PressedAppearance = Appearance28
        Me.btn_font_bold_1.Size = New System.Drawing.Size(80, 45)
        Me.btn_font_bold_1.TabIndex = 13
        Me.btn_font_bold_1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_font_bold_1
        '
        Me.txt_font_bold_1.BackColor = System.Drawing.Color.White
        Me.txt_font_bold_1.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.txt_font_bold_1.ForeColor = System.Drawing.Color.Black
        Me.txt_font_bold_1.Location = New System.Drawing.Point(173, 133)
        Me.txt_font_bold_1.MaxLength = 10
        Me.txt_font_bold_1.Name = "txt_font_bold_1"
        Me.txt_font_bold_1.ReadOnly = True
        Me.txt_font_bold_1.Size = New System.Drawing.Size(249, 27)
        Me.txt_font_bold_1.TabIndex = 11
        '
        'lbl_stat_13
        '
        Me.lbl_stat_13.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_13.Location = New System.Drawing.Point(10, 133)
        Me.lbl_stat_13.Name = "lbl_stat_13"
        Me.lbl_stat_13.Size = New System.Drawing.Size(160, 28)
        Me.lbl_stat_13.TabIndex = 10
        Me.lbl_stat_13.Text = "x Font bold 1:"
        Me.lbl_stat_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_size_font_normal
        '
        Me.txt_size_font_normal.BackColor = System.Drawing.Color.White
        Me.txt_size_font_normal.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.txt_size_font_normal.ForeColor = System.Drawing.Color.Black
        Me.txt_size_font_normal.Location = New System.Drawing.Point(173, 97)
        Me.txt_size_font_normal.MaxLength = 2
        Me.txt_size_font_normal.Name = "txt_size_font_normal"
        Me.txt_size_font_normal.Size = New System.Drawing.Size(75, 27)
        Me.txt_size_font_normal.TabIndex = 8
        '
        'lbl_stat_12
        '
        Me.lbl_stat_12.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_12.Location = New System.Drawing.Point(10, 97)
        Me.lbl_stat_12.Name = "lbl_stat_12"
        Me.lbl_stat_12.Size = New System.Drawing.Size(160, 28)
        Me.lbl_stat_12.TabIndex = 7
        Me.lbl_stat_12.Text = "x Velicina fonta:"
        Me.lbl_stat_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_naziv_printera
        '
        Me.btn_naziv_printera.AcceptsFocus = False
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance29.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_naziv_printera.Appearance = Appearance29
        Me.btn_naziv_printera.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_naziv_printera.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_naziv_printera.Location = New System.Drawing.Point(432, 4)
        Me.btn_naziv_printera.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_naziv_printera.Name = "btn_naziv_printera"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_naziv_printera.PressedAppearance = Appearance30
        Me.btn_naziv_printera.Size = New System.Drawing.Size(80, 45)
        Me.btn_naziv_printera.TabIndex = 2
        Me.btn_naziv_printera.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_font_normal
        '
        Me.btn_font_normal.AcceptsFocus = False
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.ForeColor = System.Drawing.Color.White
        Appearance31.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_font_normal.Appearance = Appearance31
        Me.btn_font_normal.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_font_normal.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_font_normal.Location = New System.Drawing.Point(432, 61)
        Me.btn_font_normal.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_font_normal.Name = "btn_font_normal"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_font_normal.PressedAppearance = Appearance32
        Me.btn_font_normal.Size = New System.Drawing.Size(80, 45)
        Me.btn_font_normal.TabIndex = 6
        Me.btn_font_normal.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_font_normal
        '
        Me.txt_font_normal.BackColor = System.Drawing.Color.White
        Me.txt_font_normal.Font = New System.Drawing.Font("Tahoma", 12.25!)
        Me.txt_font_normal.ForeColor = System.Drawing.Color.Black
        Me.txt_font_normal.Location = New System.Drawing.Point(173, 64)
        Me.txt_font_normal.MaxLength = 10
        Me.txt_font_normal.Name = "txt_font_normal"
        Me.txt_font_normal.ReadOnly = True
        Me.txt_font_normal.Size = New System.Drawing.Size(249, 27)
        Me.txt_font_normal.TabIndex = 4
        '
        'lbl_stat_11
        '
        Me.lbl_stat_11.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_11.Location = New System.Drawing.Point(10, 64)
        Me.lbl_stat_11.Name = "lbl_stat_11"
        Me.lbl_stat_11.Size = New System.Drawing.Size(160, 28)
        Me.lbl_stat_11.TabIndex = 3
        Me.lbl_stat_11.Text = "x Font normal:"
        Me.lbl_stat_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_10
        '
        Me.lbl_stat_10.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_10.Location = New System.Drawing.Point(10, 7)
        Me.lbl_stat_10.Name = "lbl_stat_10"
        Me.lbl_stat_10.Size = New System.Drawing.Size(160, 28)
        Me.lbl_stat_10.TabIndex = 0
        Me.lbl_stat_10.Text = "x Naziv printera:"
        Me.lbl_stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_size_font_bold_2
        '
        Me.lbl_size_font_bold_2.AutoEllipsis = True
        Me.lbl_size_font_bold_2.ForeColor = System.Drawing.Color.White
        Me.lbl_size_font_bold_2.Location = New System.Drawing.Point(171, 235)
        Me.lbl_size_font_bold_2.Name = "lbl_size_font_bold_2"
        Me.lbl_size_font_bold_2.Size = New System.Drawing.Size(258, 28)
        Me.lbl_size_font_bold_2.TabIndex = 23
        Me.lbl_size_font_bold_2.Text = "x12"
        Me.lbl_size_font_bold_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_font_bold_2
        '
        Me.lbl_font_bold_2.AutoEllipsis = True
        Me.lbl_font_bold_2.ForeColor = System.Drawing.Color.White
        Me.lbl_font_bold_2.Location = New System.Drawing.Point(171, 202)
        Me.lbl_font_bold_2.Name = "lbl_font_bold_2"
        Me.lbl_font_bold_2.Size = New System.Drawing.Size(258, 31)
        Me.lbl_font_bold_2.TabIndex = 19
        Me.lbl_font_bold_2.Text = "xTahoma"
        Me.lbl_font_bold_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_size_font_bold_1
        '
        Me.lbl_size_font_bold_1.AutoEllipsis = True
        Me.lbl_size_font_bold_1.ForeColor = System.Drawing.Color.White
        Me.lbl_size_font_bold_1.Location = New System.Drawing.Point(171, 166)
        Me.lbl_size_font_bold_1.Name = "lbl_size_font_bold_1"
        Me.lbl_size_font_bold_1.Size = New System.Drawing.Size(258, 28)
        Me.lbl_size_font_bold_1.TabIndex = 16
        Me.lbl_size_font_bold_1.Text = "x12"
        Me.lbl_size_font_bold_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_font_bold_1
        '
        Me.lbl_font_bold_1.AutoEllipsis = True
        Me.lbl_font_bold_1.ForeColor = System.Drawing.Color.White
        Me.lbl_font_bold_1.Location = New System.Drawing.Point(171, 133)
        Me.lbl_font_bold_1.Name = "lbl_font_bold_1"
        Me.lbl_font_bold_1.Size = New System.Drawing.Size(258, 28)
        Me.lbl_font_bold_1.TabIndex = 12
        Me.lbl_font_bold_1.Text = "xTahoma"
        Me.lbl_font_bold_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_size_font_normal
        '
        Me.lbl_size_font_normal.AutoEllipsis = True
        Me.lbl_size_font_normal.ForeColor = System.Drawing.Color.White
        Me.lbl_size_font_normal.Location = New System.Drawing.Point(171, 97)
        Me.lbl_size_font_normal.Name = "lbl_size_font_normal"
        Me.lbl_size_font_normal.Size = New System.Drawing.Size(258, 28)
        Me.lbl_size_font_normal.TabIndex = 9
        Me.lbl_size_font_normal.Text = "x12"
        Me.lbl_size_font_normal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_font_normal
        '
        Me.lbl_font_normal.AutoEllipsis = True
        Me.lbl_font_normal.ForeColor = System.Drawing.Color.White
        Me.lbl_font_normal.Location = New System.Drawing.Point(171, 64)
        Me.lbl_font_normal.Name = "lbl_font_normal"
        Me.lbl_font_normal.Size = New System.Drawing.Size(258, 28)
        Me.lbl_font_normal.TabIndex = 5
        Me.lbl_font_normal.Text = "xTahoma"
        Me.lbl_font_normal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_naziv_printera
        '
        Me.txt_naziv_printera.BackColor = System.Drawing.Color.White
        Me.txt_naziv_printera.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv_printera.Location = New System.Drawing.Point(173, 7)
        Me.txt_naziv_printera.MaxLength = 10
        Me.txt_naziv_printera.Name = "txt_naziv_printera"
        Me.txt_naziv_printera.ReadOnly = True
        Me.txt_naziv_printera.Size = New System.Drawing.Size(249, 30)
        Me.txt_naziv_printera.TabIndex = 1
        '
        'lbl_naziv_printera
        '
        Me.lbl_naziv_printera.AutoEllipsis = True
        Me.lbl_naziv_printera.ForeColor = System.Drawing.Color.White
        Me.lbl_naziv_printera.Location = New System.Drawing.Point(171, 7)
        Me.lbl_naziv_printera.Name = "lbl_naziv_printera"
        Me.lbl_naziv_printera.Size = New System.Drawing.Size(258, 31)
        Me.lbl_naziv_printera.TabIndex = 1
        Me.lbl_naziv_printera.Text = "xBixolon Samsung"
        Me.lbl_naziv_printera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Service_Pod_And_ANDROID_PRINTER
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(554, 652)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.PictureBox_Print)
        Me.Controls.Add(Me.UltraButton_Select_Interface)
        Me.Controls.Add(Me.txt_sucelje)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_sucelje)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_TestPrint)
        Me.Controls.Add(Me.UltraButton_Izmjena)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.GroupBoxMain)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_And_ANDROID_PRINTER"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_And_ANDROID_PRINTER"
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxMain.ResumeLayout(False)
        Me.panel_old_printer.ResumeLayout(False)
        Me.panel_old_printer.PerformLayout()
        Me.panel_windows_printer.ResumeLayout(False)
        Me.panel_windows_printer.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
