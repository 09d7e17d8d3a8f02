<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skladiste_INVENTURA_Stavka
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_INVENTURA_Stavka))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.txt_zatecena_kolicina = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.lbl_sirovina_name = New System.Windows.Forms.Label()
        Me.txt_nab_cijena = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.lbl_sirovina_jmj = New System.Windows.Forms.Label()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.lbl_sirovina_pov_nak = New System.Windows.Forms.Label()
        Me.lbl_Stat_5 = New System.Windows.Forms.Label()
        Me.lbl_Stat_6 = New System.Windows.Forms.Label()
        Me.lbl_kolicina_prema_blagajni = New System.Windows.Forms.Label()
        Me.txt_kolicina_razlika = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_7 = New System.Windows.Forms.Label()
        Me.txt_fin_stanje_zateceno = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_9 = New System.Windows.Forms.Label()
        Me.txt_fin_stanje_razlika = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_10 = New System.Windows.Forms.Label()
        Me.lbl_fin_stanje_blagajna = New System.Windows.Forms.Label()
        Me.lbl_Stat_8 = New System.Windows.Forms.Label()
        Me.txt_razlika_pov_nak = New System.Windows.Forms.TextBox()
        Me.lbl_Stat_11 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(8, 4)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(542, 56)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DETALJI SIROVINE  U INVENTURI"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance1
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(118, 524)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_down.TabIndex = 26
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
        Me.UltraButton_up.Location = New System.Drawing.Point(228, 524)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_up.TabIndex = 27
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
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 524)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_Keyboard.TabIndex = 25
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
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(448, 524)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_Cancel.TabIndex = 29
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
        Me.UltraButton_OK.Location = New System.Drawing.Point(338, 524)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(104, 72)
        Me.UltraButton_OK.TabIndex = 28
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 577)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(560, 26)
        Me.lbl_F_options_2.TabIndex = 23
        Me.lbl_F_options_2.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 551)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(560, 26)
        Me.lbl_F_options_1.TabIndex = 24
        Me.lbl_F_options_1.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_zatecena_kolicina
        '
        Me.txt_zatecena_kolicina.BackColor = System.Drawing.Color.White
        Me.txt_zatecena_kolicina.ForeColor = System.Drawing.Color.Black
        Me.txt_zatecena_kolicina.Location = New System.Drawing.Point(260, 194)
        Me.txt_zatecena_kolicina.MaxLength = 15
        Me.txt_zatecena_kolicina.Name = "txt_zatecena_kolicina"
        Me.txt_zatecena_kolicina.Size = New System.Drawing.Size(288, 30)
        Me.txt_zatecena_kolicina.TabIndex = 10
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(10, 194)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(249, 31)
        Me.lbl_Stat_2.TabIndex = 9
        Me.lbl_Stat_2.Text = "x Zatecena kolicina:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(10, 72)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(147, 31)
        Me.lbl_Stat_1.TabIndex = 1
        Me.lbl_Stat_1.Text = "x Naziv sirovine:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sirovina_name
        '
        Me.lbl_sirovina_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sirovina_name.Location = New System.Drawing.Point(158, 72)
        Me.lbl_sirovina_name.Name = "lbl_sirovina_name"
        Me.lbl_sirovina_name.Size = New System.Drawing.Size(390, 31)
        Me.lbl_sirovina_name.TabIndex = 2
        Me.lbl_sirovina_name.Text = "xNaziv sirovine"
        Me.lbl_sirovina_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_nab_cijena
        '
        Me.txt_nab_cijena.BackColor = System.Drawing.Color.White
        Me.txt_nab_cijena.ForeColor = System.Drawing.Color.Black
        Me.txt_nab_cijena.Location = New System.Drawing.Point(260, 292)
        Me.txt_nab_cijena.MaxLength = 15
        Me.txt_nab_cijena.Name = "txt_nab_cijena"
        Me.txt_nab_cijena.Size = New System.Drawing.Size(288, 30)
        Me.txt_nab_cijena.TabIndex = 14
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(10, 292)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(249, 31)
        Me.lbl_Stat_3.TabIndex = 13
        Me.lbl_Stat_3.Text = "x Prosjecna nabavna cijena:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sirovina_jmj
        '
        Me.lbl_sirovina_jmj.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sirovina_jmj.Location = New System.Drawing.Point(73, 104)
        Me.lbl_sirovina_jmj.Name = "lbl_sirovina_jmj"
        Me.lbl_sirovina_jmj.Size = New System.Drawing.Size(99, 22)
        Me.lbl_sirovina_jmj.TabIndex = 4
        Me.lbl_sirovina_jmj.Text = "xKom"
        Me.lbl_sirovina_jmj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(8, 104)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(64, 22)
        Me.lbl_Stat_4.TabIndex = 3
        Me.lbl_Stat_4.Text = "x JMJ:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_sirovina_pov_nak
        '
        Me.lbl_sirovina_pov_nak.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sirovina_pov_nak.Location = New System.Drawing.Point(370, 104)
        Me.lbl_sirovina_pov_nak.Name = "lbl_sirovina_pov_nak"
        Me.lbl_sirovina_pov_nak.Size = New System.Drawing.Size(178, 22)
        Me.lbl_sirovina_pov_nak.TabIndex = 6
        Me.lbl_sirovina_pov_nak.Text = "x0,50"
        Me.lbl_sirovina_pov_nak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_5
        '
        Me.lbl_Stat_5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_5.Location = New System.Drawing.Point(218, 104)
        Me.lbl_Stat_5.Name = "lbl_Stat_5"
        Me.lbl_Stat_5.Size = New System.Drawing.Size(151, 22)
        Me.lbl_Stat_5.TabIndex = 5
        Me.lbl_Stat_5.Text = "x Povratna naknada:"
        Me.lbl_Stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_6
        '
        Me.lbl_Stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_6.Location = New System.Drawing.Point(10, 156)
        Me.lbl_Stat_6.Name = "lbl_Stat_6"
        Me.lbl_Stat_6.Size = New System.Drawing.Size(249, 31)
        Me.lbl_Stat_6.TabIndex = 7
        Me.lbl_Stat_6.Text = "x Kolicina prema blagajni:"
        Me.lbl_Stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kolicina_prema_blagajni
        '
        Me.lbl_kolicina_prema_blagajni.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kolicina_prema_blagajni.Location = New System.Drawing.Point(260, 156)
        Me.lbl_kolicina_prema_blagajni.Name = "lbl_kolicina_prema_blagajni"
        Me.lbl_kolicina_prema_blagajni.Size = New System.Drawing.Size(287, 31)
        Me.lbl_kolicina_prema_blagajni.TabIndex = 8
        Me.lbl_kolicina_prema_blagajni.Text = "x12,000"
        Me.lbl_kolicina_prema_blagajni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_kolicina_razlika
        '
        Me.txt_kolicina_razlika.BackColor = System.Drawing.Color.White
        Me.txt_kolicina_razlika.ForeColor = System.Drawing.Color.Black
        Me.txt_kolicina_razlika.Location = New System.Drawing.Point(260, 232)
        Me.txt_kolicina_razlika.MaxLength = 15
        Me.txt_kolicina_razlika.Name = "txt_kolicina_razlika"
        Me.txt_kolicina_razlika.Size = New System.Drawing.Size(288, 30)
        Me.txt_kolicina_razlika.TabIndex = 12
        '
        'lbl_Stat_7
        '
        Me.lbl_Stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_7.Location = New System.Drawing.Point(10, 232)
        Me.lbl_Stat_7.Name = "lbl_Stat_7"
        Me.lbl_Stat_7.Size = New System.Drawing.Size(249, 31)
        Me.lbl_Stat_7.TabIndex = 11
        Me.lbl_Stat_7.Text = "x Razlika u kolicini:"
        Me.lbl_Stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_fin_stanje_zateceno
        '
        Me.txt_fin_stanje_zateceno.BackColor = System.Drawing.Color.White
        Me.txt_fin_stanje_zateceno.ForeColor = System.Drawing.Color.Black
        Me.txt_fin_stanje_zateceno.Location = New System.Drawing.Point(260, 385)
        Me.txt_fin_stanje_zateceno.MaxLength = 15
        Me.txt_fin_stanje_zateceno.Name = "txt_fin_stanje_zateceno"
        Me.txt_fin_stanje_zateceno.Size = New System.Drawing.Size(288, 30)
        Me.txt_fin_stanje_zateceno.TabIndex = 18
        '
        'lbl_Stat_9
        '
        Me.lbl_Stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_9.Location = New System.Drawing.Point(10, 385)
        Me.lbl_Stat_9.Name = "lbl_Stat_9"
        Me.lbl_Stat_9.Size = New System.Drawing.Size(249, 31)
        Me.lbl_Stat_9.TabIndex = 17
        Me.lbl_Stat_9.Text = "x Fin. zateceno stanje:"
        Me.lbl_Stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_fin_stanje_razlika
        '
        Me.txt_fin_stanje_razlika.BackColor = System.Drawing.Color.White
        Me.txt_fin_stanje_razlika.ForeColor = System.Drawing.Color.Black
        Me.txt_fin_stanje_razlika.Location = New System.Drawing.Point(260, 423)
        Me.txt_fin_stanje_razlika.MaxLength = 15
        Me.txt_fin_stanje_razlika.Name = "txt_fin_stanje_razlika"
        Me.txt_fin_stanje_razlika.Size = New System.Drawing.Size(288, 30)
        Me.txt_fin_stanje_razlika.TabIndex = 20
        '
        'lbl_Stat_10
        '
        Me.lbl_Stat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_10.Location = New System.Drawing.Point(10, 423)
        Me.lbl_Stat_10.Name = "lbl_Stat_10"
        Me.lbl_Stat_10.Size = New System.Drawing.Size(249, 31)
        Me.lbl_Stat_10.TabIndex = 19
        Me.lbl_Stat_10.Text = "x Razlika fin. stanja:"
        Me.lbl_Stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fin_stanje_blagajna
        '
        Me.lbl_fin_stanje_blagajna.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_fin_stanje_blagajna.Location = New System.Drawing.Point(260, 347)
        Me.lbl_fin_stanje_blagajna.Name = "lbl_fin_stanje_blagajna"
        Me.lbl_fin_stanje_blagajna.Size = New System.Drawing.Size(287, 31)
        Me.lbl_fin_stanje_blagajna.TabIndex = 16
        Me.lbl_fin_stanje_blagajna.Text = "x567,00"
        Me.lbl_fin_stanje_blagajna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_8
        '
        Me.lbl_Stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_8.Location = New System.Drawing.Point(10, 347)
        Me.lbl_Stat_8.Name = "lbl_Stat_8"
        Me.lbl_Stat_8.Size = New System.Drawing.Size(249, 31)
        Me.lbl_Stat_8.TabIndex = 15
        Me.lbl_Stat_8.Text = "x Fin. stanje po blagajni:"
        Me.lbl_Stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_razlika_pov_nak
        '
        Me.txt_razlika_pov_nak.BackColor = System.Drawing.Color.White
        Me.txt_razlika_pov_nak.ForeColor = System.Drawing.Color.Black
        Me.txt_razlika_pov_nak.Location = New System.Drawing.Point(260, 472)
        Me.txt_razlika_pov_nak.MaxLength = 15
        Me.txt_razlika_pov_nak.Name = "txt_razlika_pov_nak"
        Me.txt_razlika_pov_nak.Size = New System.Drawing.Size(288, 30)
        Me.txt_razlika_pov_nak.TabIndex = 22
        '
        'lbl_Stat_11
        '
        Me.lbl_Stat_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_11.Location = New System.Drawing.Point(10, 472)
        Me.lbl_Stat_11.Name = "lbl_Stat_11"
        Me.lbl_Stat_11.Size = New System.Drawing.Size(249, 31)
        Me.lbl_Stat_11.TabIndex = 21
        Me.lbl_Stat_11.Text = "x Razlika pov.nak.:"
        Me.lbl_Stat_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Skladiste_INVENTURA_Stavka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(559, 603)
        Me.Controls.Add(Me.txt_razlika_pov_nak)
        Me.Controls.Add(Me.lbl_Stat_11)
        Me.Controls.Add(Me.lbl_fin_stanje_blagajna)
        Me.Controls.Add(Me.lbl_Stat_8)
        Me.Controls.Add(Me.txt_fin_stanje_razlika)
        Me.Controls.Add(Me.lbl_Stat_10)
        Me.Controls.Add(Me.txt_fin_stanje_zateceno)
        Me.Controls.Add(Me.lbl_Stat_9)
        Me.Controls.Add(Me.txt_kolicina_razlika)
        Me.Controls.Add(Me.lbl_Stat_7)
        Me.Controls.Add(Me.lbl_kolicina_prema_blagajni)
        Me.Controls.Add(Me.lbl_Stat_6)
        Me.Controls.Add(Me.lbl_sirovina_pov_nak)
        Me.Controls.Add(Me.lbl_Stat_5)
        Me.Controls.Add(Me.lbl_sirovina_jmj)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.txt_nab_cijena)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.lbl_sirovina_name)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.txt_zatecena_kolicina)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_INVENTURA_Stavka"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_INVENTURA_Stavka"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents txt_zatecena_kolicina As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_sirovina_name As System.Windows.Forms.Label
    Friend WithEvents txt_nab_cijena As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_sirovina_jmj As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_sirovina_pov_nak As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_kolicina_prema_blagajni As System.Windows.Forms.Label
    Friend WithEvents txt_kolicina_razlika As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_7 As System.Windows.Forms.Label
    Friend WithEvents txt_fin_stanje_zateceno As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_9 As System.Windows.Forms.Label
    Friend WithEvents txt_fin_stanje_razlika As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_fin_stanje_blagajna As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_8 As System.Windows.Forms.Label
    Friend WithEvents txt_razlika_pov_nak As System.Windows.Forms.TextBox
    Friend WithEvents lbl_Stat_11 As System.Windows.Forms.Label
End Class
