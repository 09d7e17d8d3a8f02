Partial Class frm_Izvj_Fin_DETALJNO
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Fin_DETALJNO))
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
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.rtxt = New System.Windows.Forms.RichTextBox()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.btn_graf_labels = New Infragistics.Win.Misc.UltraButton()
        Me.btn_graf_type = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_period = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_uk_broj_racuna = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_pocetni_racun = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_zavrsni_racun = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_stat_9 = New System.Windows.Forms.Label()
        Me.lbl_osnovica = New System.Windows.Forms.Label()
        Me.lbl_pdv = New System.Windows.Forms.Label()
        Me.lbl_pnp = New System.Windows.Forms.Label()
        Me.lbl_ukupno = New System.Windows.Forms.Label()
        Me.lbl_dnevni_polog = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_stanje_gotovine = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.ultraChart_Main = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        CType(Me.ultraChart_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance1.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance1
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(93, 3)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance2.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_up.PressedAppearance = Appearance2
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 72)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance3.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Tisak.Appearance = Appearance3
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(747, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance4.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Tisak.PressedAppearance = Appearance4
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(109, 72)
        Me.UltraButton_Tisak.TabIndex = 6
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance5.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance5.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance5
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance6.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_down.PressedAppearance = Appearance6
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 72)
        Me.UltraButton_down.TabIndex = 0
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance7.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(864, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(109, 72)
        Me.UltraButton_Cancel.TabIndex = 7
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rtxt
        '
        Me.rtxt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt.BackColor = System.Drawing.Color.Black
        Me.rtxt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxt.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.rtxt.Location = New System.Drawing.Point(554, 235)
        Me.rtxt.Name = "rtxt"
        Me.rtxt.ReadOnly = True
        Me.rtxt.Size = New System.Drawing.Size(466, 415)
        Me.rtxt.TabIndex = 3
        Me.rtxt.Text = "text is here"
        Me.rtxt.WordWrap = False
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 709)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(1022, 26)
        Me.lab_F_options.TabIndex = 22
        Me.lab_F_options.Text = "x F7 - Tisak    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.btn_graf_labels)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.btn_graf_type)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_down)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_up)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 653)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(1000, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 23
        '
        'btn_graf_labels
        '
        Me.btn_graf_labels.AcceptsFocus = False
        Appearance9.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_graf_labels.Appearance = Appearance9
        Me.btn_graf_labels.Location = New System.Drawing.Point(545, 3)
        Me.btn_graf_labels.Name = "btn_graf_labels"
        Appearance10.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_graf_labels.PressedAppearance = Appearance10
        Me.btn_graf_labels.Size = New System.Drawing.Size(109, 72)
        Me.btn_graf_labels.TabIndex = 5
        Me.btn_graf_labels.Text = "x Tekst grafa"
        Me.btn_graf_labels.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_graf_type
        '
        Me.btn_graf_type.AcceptsFocus = False
        Appearance11.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_graf_type.Appearance = Appearance11
        Me.btn_graf_type.Location = New System.Drawing.Point(430, 3)
        Me.btn_graf_type.Name = "btn_graf_type"
        Appearance12.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        Me.btn_graf_type.PressedAppearance = Appearance12
        Me.btn_graf_type.Size = New System.Drawing.Size(109, 72)
        Me.btn_graf_type.TabIndex = 4
        Me.btn_graf_type.Text = "x Tip grafa"
        Me.btn_graf_type.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_period
        '
        Me.lbl_period.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_period.Location = New System.Drawing.Point(2, 43)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(1016, 28)
        Me.lbl_period.TabIndex = 2
        Me.lbl_period.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(2, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(1016, 40)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DNEVNI PROMETI PO DANIMA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(555, 84)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(128, 26)
        Me.lbl_stat_1.TabIndex = 4
        Me.lbl_stat_1.Text = "x Ukupan broj racuna:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_broj_racuna
        '
        Me.lbl_uk_broj_racuna.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_uk_broj_racuna.AutoEllipsis = True
        Me.lbl_uk_broj_racuna.ForeColor = System.Drawing.Color.White
        Me.lbl_uk_broj_racuna.Location = New System.Drawing.Point(684, 84)
        Me.lbl_uk_broj_racuna.Name = "lbl_uk_broj_racuna"
        Me.lbl_uk_broj_racuna.Size = New System.Drawing.Size(106, 26)
        Me.lbl_uk_broj_racuna.TabIndex = 5
        Me.lbl_uk_broj_racuna.Text = "x 23456"
        Me.lbl_uk_broj_racuna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(555, 111)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(96, 20)
        Me.lbl_stat_2.TabIndex = 6
        Me.lbl_stat_2.Text = "x Pocetni racun:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pocetni_racun
        '
        Me.lbl_pocetni_racun.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pocetni_racun.AutoEllipsis = True
        Me.lbl_pocetni_racun.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pocetni_racun.ForeColor = System.Drawing.Color.White
        Me.lbl_pocetni_racun.Location = New System.Drawing.Point(652, 111)
        Me.lbl_pocetni_racun.Name = "lbl_pocetni_racun"
        Me.lbl_pocetni_racun.Size = New System.Drawing.Size(138, 20)
        Me.lbl_pocetni_racun.TabIndex = 7
        Me.lbl_pocetni_racun.Text = "x100000/POSL1/1"
        Me.lbl_pocetni_racun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(555, 132)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(96, 20)
        Me.lbl_stat_3.TabIndex = 8
        Me.lbl_stat_3.Text = "x Zavrsni racun:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_zavrsni_racun
        '
        Me.lbl_zavrsni_racun.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_zavrsni_racun.AutoEllipsis = True
        Me.lbl_zavrsni_racun.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_zavrsni_racun.ForeColor = System.Drawing.Color.White
        Me.lbl_zavrsni_racun.Location = New System.Drawing.Point(652, 132)
        Me.lbl_zavrsni_racun.Name = "lbl_zavrsni_racun"
        Me.lbl_zavrsni_racun.Size = New System.Drawing.Size(138, 20)
        Me.lbl_zavrsni_racun.TabIndex = 9
        Me.lbl_zavrsni_racun.Text = "x100000/POSL1/1"
        Me.lbl_zavrsni_racun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(792, 72)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(106, 26)
        Me.lbl_stat_6.TabIndex = 14
        Me.lbl_stat_6.Text = "x Osnovica:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(792, 99)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(106, 26)
        Me.lbl_stat_7.TabIndex = 16
        Me.lbl_stat_7.Text = "x PDV:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(792, 126)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(106, 26)
        Me.lbl_stat_8.TabIndex = 18
        Me.lbl_stat_8.Text = "x PNP:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_9
        '
        Me.lbl_stat_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9.Location = New System.Drawing.Point(796, 153)
        Me.lbl_stat_9.Name = "lbl_stat_9"
        Me.lbl_stat_9.Size = New System.Drawing.Size(223, 28)
        Me.lbl_stat_9.TabIndex = 20
        Me.lbl_stat_9.Text = "x Ukupno:"
        Me.lbl_stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_osnovica
        '
        Me.lbl_osnovica.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_osnovica.AutoEllipsis = True
        Me.lbl_osnovica.ForeColor = System.Drawing.Color.White
        Me.lbl_osnovica.Location = New System.Drawing.Point(899, 72)
        Me.lbl_osnovica.Name = "lbl_osnovica"
        Me.lbl_osnovica.Size = New System.Drawing.Size(120, 26)
        Me.lbl_osnovica.TabIndex = 15
        Me.lbl_osnovica.Text = "x322.456,56"
        Me.lbl_osnovica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_pdv
        '
        Me.lbl_pdv.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pdv.AutoEllipsis = True
        Me.lbl_pdv.ForeColor = System.Drawing.Color.White
        Me.lbl_pdv.Location = New System.Drawing.Point(899, 99)
        Me.lbl_pdv.Name = "lbl_pdv"
        Me.lbl_pdv.Size = New System.Drawing.Size(120, 26)
        Me.lbl_pdv.TabIndex = 17
        Me.lbl_pdv.Text = "x322.456,56"
        Me.lbl_pdv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_pnp
        '
        Me.lbl_pnp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pnp.AutoEllipsis = True
        Me.lbl_pnp.ForeColor = System.Drawing.Color.White
        Me.lbl_pnp.Location = New System.Drawing.Point(899, 126)
        Me.lbl_pnp.Name = "lbl_pnp"
        Me.lbl_pnp.Size = New System.Drawing.Size(120, 26)
        Me.lbl_pnp.TabIndex = 19
        Me.lbl_pnp.Text = "x322.456,56"
        Me.lbl_pnp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ukupno
        '
        Me.lbl_ukupno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_ukupno.AutoEllipsis = True
        Me.lbl_ukupno.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupno.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupno.Location = New System.Drawing.Point(757, 182)
        Me.lbl_ukupno.Name = "lbl_ukupno"
        Me.lbl_ukupno.Size = New System.Drawing.Size(262, 50)
        Me.lbl_ukupno.TabIndex = 21
        Me.lbl_ukupno.Text = "x3.322.456,56"
        Me.lbl_ukupno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_dnevni_polog
        '
        Me.lbl_dnevni_polog.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_dnevni_polog.AutoEllipsis = True
        Me.lbl_dnevni_polog.ForeColor = System.Drawing.Color.White
        Me.lbl_dnevni_polog.Location = New System.Drawing.Point(652, 153)
        Me.lbl_dnevni_polog.Name = "lbl_dnevni_polog"
        Me.lbl_dnevni_polog.Size = New System.Drawing.Size(121, 26)
        Me.lbl_dnevni_polog.TabIndex = 11
        Me.lbl_dnevni_polog.Text = "x322.456,56"
        Me.lbl_dnevni_polog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(555, 153)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(96, 26)
        Me.lbl_stat_4.TabIndex = 10
        Me.lbl_stat_4.Text = "x Dnevni polog:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stanje_gotovine
        '
        Me.lbl_stanje_gotovine.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stanje_gotovine.AutoEllipsis = True
        Me.lbl_stanje_gotovine.ForeColor = System.Drawing.Color.White
        Me.lbl_stanje_gotovine.Location = New System.Drawing.Point(591, 201)
        Me.lbl_stanje_gotovine.Name = "lbl_stanje_gotovine"
        Me.lbl_stanje_gotovine.Size = New System.Drawing.Size(160, 26)
        Me.lbl_stanje_gotovine.TabIndex = 13
        Me.lbl_stanje_gotovine.Text = "x 3.322.456,56"
        Me.lbl_stanje_gotovine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(555, 180)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(196, 20)
        Me.lbl_stat_5.TabIndex = 12
        Me.lbl_stat_5.Text = "x Stanje gotovine u blagajni:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ultraChart_Main
        '
        Me.ultraChart_Main.ChartType = CType(20, Infragistics.UltraChart.Shared.Styles.ChartType)
        Me.ultraChart_Main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ultraChart_Main.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_Main.Axis.PE = PaintElement1
        Me.ultraChart_Main.Axis.X.Extent = 60
        Me.ultraChart_Main.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_Main.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_Main.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_Main.Axis.X.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_Main.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Main.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_Main.Axis.X.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Main.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_Main.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Main.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_Main.Axis.X.Visible = False
        Me.ultraChart_Main.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_Main.Axis.X2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Main.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.X2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.X2.Labels.Visible = False
        Me.ultraChart_Main.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Main.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_Main.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Main.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_Main.Axis.X2.Visible = False
        Me.ultraChart_Main.Axis.Y.Extent = 20
        Me.ultraChart_Main.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_Main.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_Main.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_Main.Axis.Y.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Main.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.Y.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Main.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_Main.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Main.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_Main.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_Main.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart_Main.Axis.Y.Visible = False
        Me.ultraChart_Main.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_Main.Axis.Y2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Main.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.Y2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.Y2.Labels.Visible = False
        Me.ultraChart_Main.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Main.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_Main.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Main.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_Main.Axis.Y2.Visible = False
        Me.ultraChart_Main.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_Main.Axis.Z.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.Z.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Main.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_Main.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Main.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_Main.Axis.Z.Visible = False
        Me.ultraChart_Main.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_Main.Axis.Z2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Main.Axis.Z2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraChart_Main.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Main.Axis.Z2.Labels.Visible = False
        Me.ultraChart_Main.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Main.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_Main.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Main.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Main.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Main.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_Main.Axis.Z2.Visible = False
        Me.ultraChart_Main.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_Main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_Main.Border.CornerRadius = 5
        Me.ultraChart_Main.Border.Thickness = 0
        Me.ultraChart_Main.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_Main.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_Main.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_Main.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ultraChart_Main.Enabled = False
        Me.ultraChart_Main.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_Main.Location = New System.Drawing.Point(1, 74)
        Me.ultraChart_Main.Name = "ultraChart_Main"
        Me.ultraChart_Main.Size = New System.Drawing.Size(547, 576)
        Me.ultraChart_Main.TabIndex = 46
        Me.ultraChart_Main.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'frm_Izvj_Fin_DETALJNO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1022, 736)
        Me.Controls.Add(Me.lbl_stanje_gotovine)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_dnevni_polog)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_ukupno)
        Me.Controls.Add(Me.lbl_pnp)
        Me.Controls.Add(Me.lbl_pdv)
        Me.Controls.Add(Me.lbl_osnovica)
        Me.Controls.Add(Me.lbl_stat_9)
        Me.Controls.Add(Me.lbl_stat_8)
        Me.Controls.Add(Me.lbl_stat_7)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_zavrsni_racun)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_pocetni_racun)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_uk_broj_racuna)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.rtxt)
        Me.Controls.Add(Me.ultraChart_Main)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1022, 736)
        Me.Name = "frm_Izvj_Fin_DETALJNO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Fin_DETALJNO"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        CType(Me.ultraChart_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub


End Class
