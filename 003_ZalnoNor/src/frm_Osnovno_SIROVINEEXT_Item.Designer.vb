<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_SIROVINEEXT_Item
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_SIROVINEEXT_Item))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.txt_sifra = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.lbl_sifra = New System.Windows.Forms.Label()
        Me.UltraButton_Select_JMJ = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options1 = New System.Windows.Forms.Label()
        Me.lab_F_options2 = New System.Windows.Forms.Label()
        Me.txt_JMJ = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.lbl_JMJ = New System.Windows.Forms.Label()
        Me.txt_naziv = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.lbl_naziv = New System.Windows.Forms.Label()
        Me.txt_ean = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_ean = New System.Windows.Forms.Label()
        Me.txt_grupa = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_5 = New System.Windows.Forms.Label()
        Me.lbl_grupa = New System.Windows.Forms.Label()
        Me.txt_napomena = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_7 = New System.Windows.Forms.Label()
        Me.lbl_napomena = New System.Windows.Forms.Label()
        Me.UltraButton_Select_SIROVINA = New Infragistics.Win.Misc.UltraButton()
        Me.txt_naziv_orig = New System.Windows.Forms.TextBox()
        Me.lbl_naziv_orig = New System.Windows.Forms.Label()
        Me.lbl_Stat_8 = New System.Windows.Forms.Label()
        Me.lbl_sir_orig_id = New System.Windows.Forms.Label()
        Me.lbl_KolPaketa = New System.Windows.Forms.Label()
        Me.txt_KolPaketa = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_6 = New System.Windows.Forms.Label()
        Me.lbl_grupa_orig = New System.Windows.Forms.Label()
        Me.lbl_Kategorija_orig = New System.Windows.Forms.Label()
        Me.lbl_sifra_orig = New System.Windows.Forms.Label()
        Me.lbl_jmj_orig = New System.Windows.Forms.Label()
        Me.gbox_sirovina_main = New System.Windows.Forms.GroupBox()
        Me.gbox_externa_sirovina_main = New System.Windows.Forms.GroupBox()
        Me.gbox_externa_sirovina_kol_paket = New System.Windows.Forms.GroupBox()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.gbox_externa_sirovina_tip = New System.Windows.Forms.GroupBox()
        Me.lbl_ext_sir_tip_id = New System.Windows.Forms.Label()
        Me.lbl_Stat_9 = New System.Windows.Forms.Label()
        Me.UltraButton_Select_EXT_SIROVINA_TIP = New Infragistics.Win.Misc.UltraButton()
        Me.txt_ext_sir_tip = New System.Windows.Forms.TextBox()
        Me.lbl_ext_sir_tip = New System.Windows.Forms.Label()
        Me.gbox_sirovina_main.SuspendLayout()
        Me.gbox_externa_sirovina_main.SuspendLayout()
        Me.gbox_externa_sirovina_kol_paket.SuspendLayout()
        Me.gbox_externa_sirovina_tip.SuspendLayout()
        Me.SuspendLayout()
        '
        'txt_sifra
        '
        Me.txt_sifra.BackColor = System.Drawing.Color.White
        Me.txt_sifra.ForeColor = System.Drawing.Color.Black
        Me.txt_sifra.Location = New System.Drawing.Point(172, 31)
        Me.txt_sifra.MaxLength = 20
        Me.txt_sifra.Name = "txt_sifra"
        Me.txt_sifra.Size = New System.Drawing.Size(284, 30)
        Me.txt_sifra.TabIndex = 1
        Me.txt_sifra.Visible = False
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(10, 30)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat_1.TabIndex = 0
        Me.lbl_Stat_1.Text = "x Sifra sirovine:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sifra
        '
        Me.lbl_sifra.AutoEllipsis = True
        Me.lbl_sifra.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sifra.Location = New System.Drawing.Point(172, 30)
        Me.lbl_sifra.Name = "lbl_sifra"
        Me.lbl_sifra.Size = New System.Drawing.Size(292, 31)
        Me.lbl_sifra.TabIndex = 2
        Me.lbl_sifra.Text = "Sample text"
        Me.lbl_sifra.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Select_JMJ
        '
        Me.UltraButton_Select_JMJ.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_JMJ.Appearance = Appearance11
        Me.UltraButton_Select_JMJ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_JMJ.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_JMJ.Location = New System.Drawing.Point(468, 150)
        Me.UltraButton_Select_JMJ.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_JMJ.Name = "UltraButton_Select_JMJ"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_JMJ.PressedAppearance = Appearance12
        Me.UltraButton_Select_JMJ.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_JMJ.TabIndex = 12
        Me.UltraButton_Select_JMJ.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.UltraButton_down.Location = New System.Drawing.Point(130, 612)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance13
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 8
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
        Me.UltraButton_up.Location = New System.Drawing.Point(252, 612)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance14
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 9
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
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 612)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance15
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 7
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
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(496, 612)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance16
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(132, 72)
        Me.UltraButton_Cancel.TabIndex = 11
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
        Me.UltraButton_OK.Location = New System.Drawing.Point(374, 612)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance17
        Me.UltraButton_OK.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_OK.TabIndex = 10
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options1
        '
        Me.lab_F_options1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options1.Location = New System.Drawing.Point(0, 638)
        Me.lab_F_options1.Name = "lab_F_options1"
        Me.lab_F_options1.Size = New System.Drawing.Size(636, 26)
        Me.lab_F_options1.TabIndex = 6
        Me.lab_F_options1.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options2
        '
        Me.lab_F_options2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options2.Location = New System.Drawing.Point(0, 664)
        Me.lab_F_options2.Name = "lab_F_options2"
        Me.lab_F_options2.Size = New System.Drawing.Size(636, 26)
        Me.lab_F_options2.TabIndex = 5
        Me.lab_F_options2.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_JMJ
        '
        Me.txt_JMJ.BackColor = System.Drawing.Color.White
        Me.txt_JMJ.ForeColor = System.Drawing.Color.Black
        Me.txt_JMJ.Location = New System.Drawing.Point(172, 151)
        Me.txt_JMJ.MaxLength = 5
        Me.txt_JMJ.Name = "txt_JMJ"
        Me.txt_JMJ.Size = New System.Drawing.Size(284, 30)
        Me.txt_JMJ.TabIndex = 10
        Me.txt_JMJ.Visible = False
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(10, 150)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat_4.TabIndex = 9
        Me.lbl_Stat_4.Text = "x Jedinica mjere:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_JMJ
        '
        Me.lbl_JMJ.AutoEllipsis = True
        Me.lbl_JMJ.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_JMJ.Location = New System.Drawing.Point(172, 150)
        Me.lbl_JMJ.Name = "lbl_JMJ"
        Me.lbl_JMJ.Size = New System.Drawing.Size(292, 31)
        Me.lbl_JMJ.TabIndex = 11
        Me.lbl_JMJ.Text = "Sample text"
        Me.lbl_JMJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_naziv
        '
        Me.txt_naziv.BackColor = System.Drawing.Color.White
        Me.txt_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv.Location = New System.Drawing.Point(172, 111)
        Me.txt_naziv.MaxLength = 25
        Me.txt_naziv.Name = "txt_naziv"
        Me.txt_naziv.Size = New System.Drawing.Size(432, 30)
        Me.txt_naziv.TabIndex = 7
        Me.txt_naziv.Visible = False
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(10, 110)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat_3.TabIndex = 6
        Me.lbl_Stat_3.Text = "x Naziv sirovine:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_naziv
        '
        Me.lbl_naziv.AutoEllipsis = True
        Me.lbl_naziv.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_naziv.Location = New System.Drawing.Point(172, 110)
        Me.lbl_naziv.Name = "lbl_naziv"
        Me.lbl_naziv.Size = New System.Drawing.Size(440, 31)
        Me.lbl_naziv.TabIndex = 8
        Me.lbl_naziv.Text = "Sample text"
        Me.lbl_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_ean
        '
        Me.txt_ean.BackColor = System.Drawing.Color.White
        Me.txt_ean.ForeColor = System.Drawing.Color.Black
        Me.txt_ean.Location = New System.Drawing.Point(172, 71)
        Me.txt_ean.MaxLength = 20
        Me.txt_ean.Name = "txt_ean"
        Me.txt_ean.Size = New System.Drawing.Size(284, 30)
        Me.txt_ean.TabIndex = 4
        Me.txt_ean.Visible = False
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(10, 70)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat_2.TabIndex = 3
        Me.lbl_Stat_2.Text = "x EAN kod:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ean
        '
        Me.lbl_ean.AutoEllipsis = True
        Me.lbl_ean.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ean.Location = New System.Drawing.Point(172, 70)
        Me.lbl_ean.Name = "lbl_ean"
        Me.lbl_ean.Size = New System.Drawing.Size(292, 31)
        Me.lbl_ean.TabIndex = 5
        Me.lbl_ean.Text = "Sample text"
        Me.lbl_ean.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_grupa
        '
        Me.txt_grupa.BackColor = System.Drawing.Color.White
        Me.txt_grupa.ForeColor = System.Drawing.Color.Black
        Me.txt_grupa.Location = New System.Drawing.Point(172, 191)
        Me.txt_grupa.MaxLength = 25
        Me.txt_grupa.Name = "txt_grupa"
        Me.txt_grupa.Size = New System.Drawing.Size(432, 30)
        Me.txt_grupa.TabIndex = 14
        Me.txt_grupa.Visible = False
        '
        'lbl_Stat_5
        '
        Me.lbl_Stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_5.Location = New System.Drawing.Point(10, 190)
        Me.lbl_Stat_5.Name = "lbl_Stat_5"
        Me.lbl_Stat_5.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat_5.TabIndex = 13
        Me.lbl_Stat_5.Text = "x Grupa:"
        Me.lbl_Stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_grupa
        '
        Me.lbl_grupa.AutoEllipsis = True
        Me.lbl_grupa.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_grupa.Location = New System.Drawing.Point(172, 190)
        Me.lbl_grupa.Name = "lbl_grupa"
        Me.lbl_grupa.Size = New System.Drawing.Size(440, 31)
        Me.lbl_grupa.TabIndex = 15
        Me.lbl_grupa.Text = "Sample text"
        Me.lbl_grupa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_napomena
        '
        Me.txt_napomena.BackColor = System.Drawing.Color.White
        Me.txt_napomena.ForeColor = System.Drawing.Color.Black
        Me.txt_napomena.Location = New System.Drawing.Point(172, 231)
        Me.txt_napomena.MaxLength = 25
        Me.txt_napomena.Name = "txt_napomena"
        Me.txt_napomena.Size = New System.Drawing.Size(432, 30)
        Me.txt_napomena.TabIndex = 17
        Me.txt_napomena.Visible = False
        '
        'lbl_Stat_7
        '
        Me.lbl_Stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_7.Location = New System.Drawing.Point(10, 230)
        Me.lbl_Stat_7.Name = "lbl_Stat_7"
        Me.lbl_Stat_7.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat_7.TabIndex = 16
        Me.lbl_Stat_7.Text = "x Napomena:"
        Me.lbl_Stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_napomena
        '
        Me.lbl_napomena.AutoEllipsis = True
        Me.lbl_napomena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_napomena.Location = New System.Drawing.Point(172, 230)
        Me.lbl_napomena.Name = "lbl_napomena"
        Me.lbl_napomena.Size = New System.Drawing.Size(440, 31)
        Me.lbl_napomena.TabIndex = 18
        Me.lbl_napomena.Text = "Sample text"
        Me.lbl_napomena.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Select_SIROVINA
        '
        Me.UltraButton_Select_SIROVINA.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_SIROVINA.Appearance = Appearance1
        Me.UltraButton_Select_SIROVINA.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_SIROVINA.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_SIROVINA.Location = New System.Drawing.Point(541, 29)
        Me.UltraButton_Select_SIROVINA.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_SIROVINA.Name = "UltraButton_Select_SIROVINA"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_SIROVINA.PressedAppearance = Appearance2
        Me.UltraButton_Select_SIROVINA.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_SIROVINA.TabIndex = 3
        Me.UltraButton_Select_SIROVINA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_naziv_orig
        '
        Me.txt_naziv_orig.BackColor = System.Drawing.Color.White
        Me.txt_naziv_orig.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv_orig.Location = New System.Drawing.Point(172, 30)
        Me.txt_naziv_orig.MaxLength = 5
        Me.txt_naziv_orig.Name = "txt_naziv_orig"
        Me.txt_naziv_orig.ReadOnly = True
        Me.txt_naziv_orig.Size = New System.Drawing.Size(359, 30)
        Me.txt_naziv_orig.TabIndex = 1
        Me.txt_naziv_orig.Visible = False
        '
        'lbl_naziv_orig
        '
        Me.lbl_naziv_orig.AutoEllipsis = True
        Me.lbl_naziv_orig.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_naziv_orig.Location = New System.Drawing.Point(172, 29)
        Me.lbl_naziv_orig.Name = "lbl_naziv_orig"
        Me.lbl_naziv_orig.Size = New System.Drawing.Size(440, 31)
        Me.lbl_naziv_orig.TabIndex = 2
        Me.lbl_naziv_orig.Text = "Sample text"
        Me.lbl_naziv_orig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_8
        '
        Me.lbl_Stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_8.Location = New System.Drawing.Point(10, 30)
        Me.lbl_Stat_8.Name = "lbl_Stat_8"
        Me.lbl_Stat_8.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat_8.TabIndex = 0
        Me.lbl_Stat_8.Text = "x Naziv sirovine:"
        Me.lbl_Stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sir_orig_id
        '
        Me.lbl_sir_orig_id.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sir_orig_id.ForeColor = System.Drawing.Color.White
        Me.lbl_sir_orig_id.Location = New System.Drawing.Point(10, 62)
        Me.lbl_sir_orig_id.Name = "lbl_sir_orig_id"
        Me.lbl_sir_orig_id.Size = New System.Drawing.Size(64, 31)
        Me.lbl_sir_orig_id.TabIndex = 4
        Me.lbl_sir_orig_id.Text = "x ID"
        Me.lbl_sir_orig_id.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_sir_orig_id.Visible = False
        '
        'lbl_KolPaketa
        '
        Me.lbl_KolPaketa.AutoEllipsis = True
        Me.lbl_KolPaketa.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_KolPaketa.Location = New System.Drawing.Point(176, 30)
        Me.lbl_KolPaketa.Name = "lbl_KolPaketa"
        Me.lbl_KolPaketa.Size = New System.Drawing.Size(168, 31)
        Me.lbl_KolPaketa.TabIndex = 2
        Me.lbl_KolPaketa.Text = "Sample text"
        Me.lbl_KolPaketa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_KolPaketa
        '
        Me.txt_KolPaketa.BackColor = System.Drawing.Color.White
        Me.txt_KolPaketa.ForeColor = System.Drawing.Color.Black
        Me.txt_KolPaketa.Location = New System.Drawing.Point(172, 31)
        Me.txt_KolPaketa.MaxLength = 9
        Me.txt_KolPaketa.Name = "txt_KolPaketa"
        Me.txt_KolPaketa.Size = New System.Drawing.Size(161, 30)
        Me.txt_KolPaketa.TabIndex = 1
        Me.txt_KolPaketa.Visible = False
        '
        'lbl_Stat_6
        '
        Me.lbl_Stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_6.Location = New System.Drawing.Point(10, 30)
        Me.lbl_Stat_6.Name = "lbl_Stat_6"
        Me.lbl_Stat_6.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat_6.TabIndex = 0
        Me.lbl_Stat_6.Text = "x Kolicina paketa:"
        Me.lbl_Stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_grupa_orig
        '
        Me.lbl_grupa_orig.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_grupa_orig.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_grupa_orig.Location = New System.Drawing.Point(400, 62)
        Me.lbl_grupa_orig.Name = "lbl_grupa_orig"
        Me.lbl_grupa_orig.Size = New System.Drawing.Size(207, 31)
        Me.lbl_grupa_orig.TabIndex = 8
        Me.lbl_grupa_orig.Text = "x Grupa name"
        Me.lbl_grupa_orig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Kategorija_orig
        '
        Me.lbl_Kategorija_orig.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Kategorija_orig.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Kategorija_orig.Location = New System.Drawing.Point(263, 62)
        Me.lbl_Kategorija_orig.Name = "lbl_Kategorija_orig"
        Me.lbl_Kategorija_orig.Size = New System.Drawing.Size(136, 31)
        Me.lbl_Kategorija_orig.TabIndex = 7
        Me.lbl_Kategorija_orig.Text = "x Kategorija Name"
        Me.lbl_Kategorija_orig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sifra_orig
        '
        Me.lbl_sifra_orig.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sifra_orig.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_sifra_orig.Location = New System.Drawing.Point(76, 62)
        Me.lbl_sifra_orig.Name = "lbl_sifra_orig"
        Me.lbl_sifra_orig.Size = New System.Drawing.Size(95, 31)
        Me.lbl_sifra_orig.TabIndex = 5
        Me.lbl_sifra_orig.Text = "x Sifra"
        Me.lbl_sifra_orig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_jmj_orig
        '
        Me.lbl_jmj_orig.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_jmj_orig.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_jmj_orig.Location = New System.Drawing.Point(172, 62)
        Me.lbl_jmj_orig.Name = "lbl_jmj_orig"
        Me.lbl_jmj_orig.Size = New System.Drawing.Size(90, 31)
        Me.lbl_jmj_orig.TabIndex = 6
        Me.lbl_jmj_orig.Text = "x JMJ"
        Me.lbl_jmj_orig.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbox_sirovina_main
        '
        Me.gbox_sirovina_main.Controls.Add(Me.lbl_Stat_8)
        Me.gbox_sirovina_main.Controls.Add(Me.lbl_jmj_orig)
        Me.gbox_sirovina_main.Controls.Add(Me.lbl_sifra_orig)
        Me.gbox_sirovina_main.Controls.Add(Me.UltraButton_Select_SIROVINA)
        Me.gbox_sirovina_main.Controls.Add(Me.lbl_Kategorija_orig)
        Me.gbox_sirovina_main.Controls.Add(Me.lbl_sir_orig_id)
        Me.gbox_sirovina_main.Controls.Add(Me.lbl_grupa_orig)
        Me.gbox_sirovina_main.Controls.Add(Me.txt_naziv_orig)
        Me.gbox_sirovina_main.Controls.Add(Me.lbl_naziv_orig)
        Me.gbox_sirovina_main.ForeColor = System.Drawing.Color.Silver
        Me.gbox_sirovina_main.Location = New System.Drawing.Point(8, 498)
        Me.gbox_sirovina_main.Name = "gbox_sirovina_main"
        Me.gbox_sirovina_main.Size = New System.Drawing.Size(620, 102)
        Me.gbox_sirovina_main.TabIndex = 4
        Me.gbox_sirovina_main.TabStop = False
        Me.gbox_sirovina_main.Text = "x Sirovina u ZalnoNor sustavu"
        '
        'gbox_externa_sirovina_main
        '
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_Stat_1)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_Stat_3)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.txt_naziv)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_Stat_7)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_Stat_4)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.txt_JMJ)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.txt_grupa)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.UltraButton_Select_JMJ)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_Stat_5)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_grupa)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.txt_sifra)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.txt_ean)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_ean)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_Stat_2)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_sifra)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_naziv)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_JMJ)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.txt_napomena)
        Me.gbox_externa_sirovina_main.Controls.Add(Me.lbl_napomena)
        Me.gbox_externa_sirovina_main.ForeColor = System.Drawing.Color.Silver
        Me.gbox_externa_sirovina_main.Location = New System.Drawing.Point(8, 65)
        Me.gbox_externa_sirovina_main.Name = "gbox_externa_sirovina_main"
        Me.gbox_externa_sirovina_main.Size = New System.Drawing.Size(620, 270)
        Me.gbox_externa_sirovina_main.TabIndex = 1
        Me.gbox_externa_sirovina_main.TabStop = False
        Me.gbox_externa_sirovina_main.Text = "x Eksterna sirovina - Glavni podaci"
        '
        'gbox_externa_sirovina_kol_paket
        '
        Me.gbox_externa_sirovina_kol_paket.Controls.Add(Me.lbl_Stat_6)
        Me.gbox_externa_sirovina_kol_paket.Controls.Add(Me.txt_KolPaketa)
        Me.gbox_externa_sirovina_kol_paket.Controls.Add(Me.lbl_KolPaketa)
        Me.gbox_externa_sirovina_kol_paket.ForeColor = System.Drawing.Color.Silver
        Me.gbox_externa_sirovina_kol_paket.Location = New System.Drawing.Point(8, 419)
        Me.gbox_externa_sirovina_kol_paket.Name = "gbox_externa_sirovina_kol_paket"
        Me.gbox_externa_sirovina_kol_paket.Size = New System.Drawing.Size(620, 73)
        Me.gbox_externa_sirovina_kol_paket.TabIndex = 3
        Me.gbox_externa_sirovina_kol_paket.TabStop = False
        Me.gbox_externa_sirovina_kol_paket.Text = "x Eksterna sirovina - Kolicina u paketu (JMJ)"
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(8, 3)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(620, 59)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x DETALJI EKSTERNE SIROVINE"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gbox_externa_sirovina_tip
        '
        Me.gbox_externa_sirovina_tip.Controls.Add(Me.lbl_ext_sir_tip_id)
        Me.gbox_externa_sirovina_tip.Controls.Add(Me.lbl_Stat_9)
        Me.gbox_externa_sirovina_tip.Controls.Add(Me.UltraButton_Select_EXT_SIROVINA_TIP)
        Me.gbox_externa_sirovina_tip.Controls.Add(Me.txt_ext_sir_tip)
        Me.gbox_externa_sirovina_tip.Controls.Add(Me.lbl_ext_sir_tip)
        Me.gbox_externa_sirovina_tip.ForeColor = System.Drawing.Color.Silver
        Me.gbox_externa_sirovina_tip.Location = New System.Drawing.Point(8, 341)
        Me.gbox_externa_sirovina_tip.Name = "gbox_externa_sirovina_tip"
        Me.gbox_externa_sirovina_tip.Size = New System.Drawing.Size(620, 72)
        Me.gbox_externa_sirovina_tip.TabIndex = 2
        Me.gbox_externa_sirovina_tip.TabStop = False
        Me.gbox_externa_sirovina_tip.Text = "x Eksterna sirovina - Tip"
        '
        'lbl_ext_sir_tip_id
        '
        Me.lbl_ext_sir_tip_id.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ext_sir_tip_id.ForeColor = System.Drawing.Color.White
        Me.lbl_ext_sir_tip_id.Location = New System.Drawing.Point(137, 31)
        Me.lbl_ext_sir_tip_id.Name = "lbl_ext_sir_tip_id"
        Me.lbl_ext_sir_tip_id.Size = New System.Drawing.Size(34, 31)
        Me.lbl_ext_sir_tip_id.TabIndex = 1
        Me.lbl_ext_sir_tip_id.Text = "x ID"
        Me.lbl_ext_sir_tip_id.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_ext_sir_tip_id.Visible = False
        '
        'lbl_Stat_9
        '
        Me.lbl_Stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_9.Location = New System.Drawing.Point(10, 30)
        Me.lbl_Stat_9.Name = "lbl_Stat_9"
        Me.lbl_Stat_9.Size = New System.Drawing.Size(161, 31)
        Me.lbl_Stat_9.TabIndex = 0
        Me.lbl_Stat_9.Text = "x Tip sirovine:"
        Me.lbl_Stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Select_EXT_SIROVINA_TIP
        '
        Me.UltraButton_Select_EXT_SIROVINA_TIP.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_EXT_SIROVINA_TIP.Appearance = Appearance3
        Me.UltraButton_Select_EXT_SIROVINA_TIP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_EXT_SIROVINA_TIP.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_EXT_SIROVINA_TIP.Location = New System.Drawing.Point(541, 29)
        Me.UltraButton_Select_EXT_SIROVINA_TIP.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_EXT_SIROVINA_TIP.Name = "UltraButton_Select_EXT_SIROVINA_TIP"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_EXT_SIROVINA_TIP.PressedAppearance = Appearance4
        Me.UltraButton_Select_EXT_SIROVINA_TIP.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_Select_EXT_SIROVINA_TIP.TabIndex = 4
        Me.UltraButton_Select_EXT_SIROVINA_TIP.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_ext_sir_tip
        '
        Me.txt_ext_sir_tip.BackColor = System.Drawing.Color.White
        Me.txt_ext_sir_tip.ForeColor = System.Drawing.Color.Black
        Me.txt_ext_sir_tip.Location = New System.Drawing.Point(172, 30)
        Me.txt_ext_sir_tip.MaxLength = 5
        Me.txt_ext_sir_tip.Name = "txt_ext_sir_tip"
        Me.txt_ext_sir_tip.ReadOnly = True
        Me.txt_ext_sir_tip.Size = New System.Drawing.Size(359, 30)
        Me.txt_ext_sir_tip.TabIndex = 2
        Me.txt_ext_sir_tip.Visible = False
        '
        'lbl_ext_sir_tip
        '
        Me.lbl_ext_sir_tip.AutoEllipsis = True
        Me.lbl_ext_sir_tip.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ext_sir_tip.Location = New System.Drawing.Point(176, 29)
        Me.lbl_ext_sir_tip.Name = "lbl_ext_sir_tip"
        Me.lbl_ext_sir_tip.Size = New System.Drawing.Size(436, 31)
        Me.lbl_ext_sir_tip.TabIndex = 3
        Me.lbl_ext_sir_tip.Text = "Sample text"
        Me.lbl_ext_sir_tip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Osnovno_SIROVINEEXT_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(637, 690)
        Me.Controls.Add(Me.gbox_externa_sirovina_tip)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.gbox_externa_sirovina_kol_paket)
        Me.Controls.Add(Me.gbox_externa_sirovina_main)
        Me.Controls.Add(Me.gbox_sirovina_main)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lab_F_options1)
        Me.Controls.Add(Me.lab_F_options2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_SIROVINEEXT_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_SIROVINEEXT_Item"
        Me.gbox_sirovina_main.ResumeLayout(False)
        Me.gbox_sirovina_main.PerformLayout()
        Me.gbox_externa_sirovina_main.ResumeLayout(False)
        Me.gbox_externa_sirovina_main.PerformLayout()
        Me.gbox_externa_sirovina_kol_paket.ResumeLayout(False)
        Me.gbox_externa_sirovina_kol_paket.PerformLayout()
        Me.gbox_externa_sirovina_tip.ResumeLayout(False)
        Me.gbox_externa_sirovina_tip.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txt_sifra As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_sifra As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Select_JMJ As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options2 As System.Windows.Forms.Label
    Friend WithEvents txt_JMJ As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_JMJ As System.Windows.Forms.Label
    Friend WithEvents txt_naziv As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_naziv As System.Windows.Forms.Label
    Friend WithEvents txt_ean As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_ean As System.Windows.Forms.Label
    Friend WithEvents txt_grupa As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_grupa As System.Windows.Forms.Label
    Friend WithEvents txt_napomena As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_napomena As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Select_SIROVINA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_naziv_orig As System.Windows.Forms.TextBox
    Friend WithEvents lbl_naziv_orig As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_sir_orig_id As System.Windows.Forms.Label
    Friend WithEvents lbl_KolPaketa As System.Windows.Forms.Label
    Friend WithEvents txt_KolPaketa As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_grupa_orig As System.Windows.Forms.Label
    Friend WithEvents lbl_Kategorija_orig As System.Windows.Forms.Label
    Friend WithEvents lbl_sifra_orig As System.Windows.Forms.Label
    Friend WithEvents lbl_jmj_orig As System.Windows.Forms.Label
    Friend WithEvents gbox_sirovina_main As System.Windows.Forms.GroupBox
    Friend WithEvents gbox_externa_sirovina_main As System.Windows.Forms.GroupBox
    Friend WithEvents gbox_externa_sirovina_kol_paket As System.Windows.Forms.GroupBox
    Private WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents gbox_externa_sirovina_tip As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_Stat_9 As System.Windows.Forms.Label
    Friend WithEvents txt_ext_sir_tip As System.Windows.Forms.TextBox
    Friend WithEvents UltraButton_Select_EXT_SIROVINA_TIP As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_ext_sir_tip As System.Windows.Forms.Label
    Friend WithEvents lbl_ext_sir_tip_id As System.Windows.Forms.Label
End Class
