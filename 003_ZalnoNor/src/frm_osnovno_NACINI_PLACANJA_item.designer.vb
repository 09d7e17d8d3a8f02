<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_NACINI_PLACANJA_Item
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_NACINI_PLACANJA_Item))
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
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.txt_kategorija = New System.Windows.Forms.TextBox()
        Me.lblStat2 = New System.Windows.Forms.Label()
        Me.txt_naziv = New System.Windows.Forms.TextBox()
        Me.lblStat1 = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Kartice = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Gotovina = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Virman = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_payDesc_K = New System.Windows.Forms.Label()
        Me.lbl_payDesc_G = New System.Windows.Forms.Label()
        Me.lbl_payDesc_B = New System.Windows.Forms.Label()
        Me.lbl_payDesc_P = New System.Windows.Forms.Label()
        Me.UltraButton_Prezentacija = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_payDesc_O = New System.Windows.Forms.Label()
        Me.UltraButton_Ostalo = New Infragistics.Win.Misc.UltraButton()
        Me.txt_redoslijed = New System.Windows.Forms.TextBox()
        Me.lblStat3 = New System.Windows.Forms.Label()
        Me.txt_index = New System.Windows.Forms.TextBox()
        Me.lblStat4 = New System.Windows.Forms.Label()
        Me.UltraButton_aktivno_NE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_aktivno_DA = New Infragistics.Win.Misc.UltraButton()
        Me.lblStat5 = New System.Windows.Forms.Label()
        Me.txt_aktivno = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(-4, 469)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(624, 29)
        Me.lbl_F_options.TabIndex = 22
        Me.lbl_F_options.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_kategorija
        '
        Me.txt_kategorija.BackColor = System.Drawing.Color.White
        Me.txt_kategorija.ForeColor = System.Drawing.Color.Black
        Me.txt_kategorija.Location = New System.Drawing.Point(293, 59)
        Me.txt_kategorija.MaxLength = 1
        Me.txt_kategorija.Name = "txt_kategorija"
        Me.txt_kategorija.Size = New System.Drawing.Size(53, 30)
        Me.txt_kategorija.TabIndex = 3
        '
        'lblStat2
        '
        Me.lblStat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat2.Location = New System.Drawing.Point(12, 58)
        Me.lblStat2.Name = "lblStat2"
        Me.lblStat2.Size = New System.Drawing.Size(279, 31)
        Me.lblStat2.TabIndex = 2
        Me.lblStat2.Text = "x Sistemska kategorija placanja:"
        Me.lblStat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_naziv
        '
        Me.txt_naziv.AcceptsReturn = True
        Me.txt_naziv.BackColor = System.Drawing.Color.White
        Me.txt_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv.Location = New System.Drawing.Point(172, 17)
        Me.txt_naziv.MaxLength = 20
        Me.txt_naziv.Name = "txt_naziv"
        Me.txt_naziv.Size = New System.Drawing.Size(433, 30)
        Me.txt_naziv.TabIndex = 1
        '
        'lblStat1
        '
        Me.lblStat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat1.Location = New System.Drawing.Point(12, 16)
        Me.lblStat1.Name = "lblStat1"
        Me.lblStat1.Size = New System.Drawing.Size(154, 31)
        Me.lblStat1.TabIndex = 0
        Me.lblStat1.Text = "x Naziv placanja:"
        Me.lblStat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance1
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(129, 420)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 24
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(251, 420)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 25
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance5
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(7, 420)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 23
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(495, 420)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Cancel.TabIndex = 27
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(373, 420)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_OK.TabIndex = 26
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Kartice
        '
        Me.UltraButton_Kartice.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kartice.Appearance = Appearance11
        Me.UltraButton_Kartice.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Kartice.Location = New System.Drawing.Point(365, 60)
        Me.UltraButton_Kartice.Name = "UltraButton_Kartice"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kartice.PressedAppearance = Appearance12
        Me.UltraButton_Kartice.Size = New System.Drawing.Size(240, 33)
        Me.UltraButton_Kartice.TabIndex = 9
        Me.UltraButton_Kartice.Text = "x Karticno placanje"
        Me.UltraButton_Kartice.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_Kartice.Visible = False
        '
        'UltraButton_Gotovina
        '
        Me.UltraButton_Gotovina.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Gotovina.Appearance = Appearance13
        Me.UltraButton_Gotovina.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Gotovina.Location = New System.Drawing.Point(365, 100)
        Me.UltraButton_Gotovina.Name = "UltraButton_Gotovina"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Gotovina.PressedAppearance = Appearance14
        Me.UltraButton_Gotovina.Size = New System.Drawing.Size(240, 33)
        Me.UltraButton_Gotovina.TabIndex = 10
        Me.UltraButton_Gotovina.Text = "x Gotovinsko placanje"
        Me.UltraButton_Gotovina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_Gotovina.Visible = False
        '
        'UltraButton_Virman
        '
        Me.UltraButton_Virman.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Virman.Appearance = Appearance15
        Me.UltraButton_Virman.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Virman.Location = New System.Drawing.Point(365, 140)
        Me.UltraButton_Virman.Name = "UltraButton_Virman"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Virman.PressedAppearance = Appearance16
        Me.UltraButton_Virman.Size = New System.Drawing.Size(240, 33)
        Me.UltraButton_Virman.TabIndex = 11
        Me.UltraButton_Virman.Text = "x Bezgotovinsko placanje"
        Me.UltraButton_Virman.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_Virman.Visible = False
        '
        'lbl_payDesc_K
        '
        Me.lbl_payDesc_K.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_payDesc_K.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_payDesc_K.Location = New System.Drawing.Point(12, 94)
        Me.lbl_payDesc_K.Name = "lbl_payDesc_K"
        Me.lbl_payDesc_K.Size = New System.Drawing.Size(279, 18)
        Me.lbl_payDesc_K.TabIndex = 4
        Me.lbl_payDesc_K.Tag = "lbl_F_options"
        Me.lbl_payDesc_K.Text = "xxx K - Karticno placanje"
        Me.lbl_payDesc_K.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_payDesc_G
        '
        Me.lbl_payDesc_G.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_payDesc_G.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_payDesc_G.Location = New System.Drawing.Point(12, 113)
        Me.lbl_payDesc_G.Name = "lbl_payDesc_G"
        Me.lbl_payDesc_G.Size = New System.Drawing.Size(279, 18)
        Me.lbl_payDesc_G.TabIndex = 5
        Me.lbl_payDesc_G.Tag = "lbl_F_options"
        Me.lbl_payDesc_G.Text = "xxx G - Gotovinsko placanje"
        Me.lbl_payDesc_G.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_payDesc_B
        '
        Me.lbl_payDesc_B.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_payDesc_B.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_payDesc_B.Location = New System.Drawing.Point(12, 132)
        Me.lbl_payDesc_B.Name = "lbl_payDesc_B"
        Me.lbl_payDesc_B.Size = New System.Drawing.Size(279, 18)
        Me.lbl_payDesc_B.TabIndex = 6
        Me.lbl_payDesc_B.Tag = "lbl_F_options"
        Me.lbl_payDesc_B.Text = "xxx B - Bezgotovinsko placanje"
        Me.lbl_payDesc_B.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_payDesc_P
        '
        Me.lbl_payDesc_P.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_payDesc_P.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_payDesc_P.Location = New System.Drawing.Point(12, 151)
        Me.lbl_payDesc_P.Name = "lbl_payDesc_P"
        Me.lbl_payDesc_P.Size = New System.Drawing.Size(279, 18)
        Me.lbl_payDesc_P.TabIndex = 7
        Me.lbl_payDesc_P.Tag = "lbl_F_options"
        Me.lbl_payDesc_P.Text = "xxx P - Prezentacija"
        Me.lbl_payDesc_P.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Prezentacija
        '
        Me.UltraButton_Prezentacija.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Prezentacija.Appearance = Appearance17
        Me.UltraButton_Prezentacija.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Prezentacija.Location = New System.Drawing.Point(365, 180)
        Me.UltraButton_Prezentacija.Name = "UltraButton_Prezentacija"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Prezentacija.PressedAppearance = Appearance18
        Me.UltraButton_Prezentacija.Size = New System.Drawing.Size(240, 33)
        Me.UltraButton_Prezentacija.TabIndex = 12
        Me.UltraButton_Prezentacija.Text = "x Prezentacija"
        Me.UltraButton_Prezentacija.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_Prezentacija.Visible = False
        '
        'lbl_payDesc_O
        '
        Me.lbl_payDesc_O.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_payDesc_O.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_payDesc_O.Location = New System.Drawing.Point(12, 170)
        Me.lbl_payDesc_O.Name = "lbl_payDesc_O"
        Me.lbl_payDesc_O.Size = New System.Drawing.Size(279, 18)
        Me.lbl_payDesc_O.TabIndex = 8
        Me.lbl_payDesc_O.Tag = "lbl_F_options"
        Me.lbl_payDesc_O.Text = "xxx O - Ostalo"
        Me.lbl_payDesc_O.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Ostalo
        '
        Me.UltraButton_Ostalo.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ostalo.Appearance = Appearance19
        Me.UltraButton_Ostalo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Ostalo.Location = New System.Drawing.Point(365, 219)
        Me.UltraButton_Ostalo.Name = "UltraButton_Ostalo"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ostalo.PressedAppearance = Appearance20
        Me.UltraButton_Ostalo.Size = New System.Drawing.Size(240, 33)
        Me.UltraButton_Ostalo.TabIndex = 13
        Me.UltraButton_Ostalo.Text = "x Ostalo"
        Me.UltraButton_Ostalo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_Ostalo.Visible = False
        '
        'txt_redoslijed
        '
        Me.txt_redoslijed.BackColor = System.Drawing.Color.White
        Me.txt_redoslijed.ForeColor = System.Drawing.Color.Black
        Me.txt_redoslijed.Location = New System.Drawing.Point(172, 260)
        Me.txt_redoslijed.MaxLength = 3
        Me.txt_redoslijed.Name = "txt_redoslijed"
        Me.txt_redoslijed.Size = New System.Drawing.Size(73, 30)
        Me.txt_redoslijed.TabIndex = 15
        '
        'lblStat3
        '
        Me.lblStat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat3.Location = New System.Drawing.Point(12, 260)
        Me.lblStat3.Name = "lblStat3"
        Me.lblStat3.Size = New System.Drawing.Size(154, 31)
        Me.lblStat3.TabIndex = 14
        Me.lblStat3.Text = "x Redoslijed:"
        Me.lblStat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_index
        '
        Me.txt_index.BackColor = System.Drawing.Color.White
        Me.txt_index.ForeColor = System.Drawing.Color.Black
        Me.txt_index.Location = New System.Drawing.Point(172, 310)
        Me.txt_index.MaxLength = 3
        Me.txt_index.Name = "txt_index"
        Me.txt_index.Size = New System.Drawing.Size(73, 30)
        Me.txt_index.TabIndex = 17
        '
        'lblStat4
        '
        Me.lblStat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat4.Location = New System.Drawing.Point(12, 310)
        Me.lblStat4.Name = "lblStat4"
        Me.lblStat4.Size = New System.Drawing.Size(154, 31)
        Me.lblStat4.TabIndex = 16
        Me.lblStat4.Text = "x Indeks:"
        Me.lblStat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_aktivno_NE
        '
        Me.UltraButton_aktivno_NE.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_aktivno_NE.Appearance = Appearance21
        Me.UltraButton_aktivno_NE.Location = New System.Drawing.Point(324, 361)
        Me.UltraButton_aktivno_NE.Name = "UltraButton_aktivno_NE"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_aktivno_NE.PressedAppearance = Appearance22
        Me.UltraButton_aktivno_NE.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_aktivno_NE.TabIndex = 21
        Me.UltraButton_aktivno_NE.Text = "x NE"
        Me.UltraButton_aktivno_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_aktivno_NE.Visible = False
        '
        'UltraButton_aktivno_DA
        '
        Me.UltraButton_aktivno_DA.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_aktivno_DA.Appearance = Appearance23
        Me.UltraButton_aktivno_DA.Location = New System.Drawing.Point(256, 361)
        Me.UltraButton_aktivno_DA.Name = "UltraButton_aktivno_DA"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_aktivno_DA.PressedAppearance = Appearance24
        Me.UltraButton_aktivno_DA.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_aktivno_DA.TabIndex = 20
        Me.UltraButton_aktivno_DA.Text = "x DA"
        Me.UltraButton_aktivno_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraButton_aktivno_DA.Visible = False
        '
        'lblStat5
        '
        Me.lblStat5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat5.Location = New System.Drawing.Point(12, 360)
        Me.lblStat5.Name = "lblStat5"
        Me.lblStat5.Size = New System.Drawing.Size(154, 31)
        Me.lblStat5.TabIndex = 18
        Me.lblStat5.Text = "x Aktivno:"
        Me.lblStat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_aktivno
        '
        Me.txt_aktivno.BackColor = System.Drawing.Color.White
        Me.txt_aktivno.ForeColor = System.Drawing.Color.Black
        Me.txt_aktivno.Location = New System.Drawing.Point(172, 360)
        Me.txt_aktivno.MaxLength = 1
        Me.txt_aktivno.Name = "txt_aktivno"
        Me.txt_aktivno.Size = New System.Drawing.Size(73, 30)
        Me.txt_aktivno.TabIndex = 19
        Me.txt_aktivno.Text = "D"
        '
        'frm_Osnovno_NACINI_PLACANJA_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(618, 499)
        Me.Controls.Add(Me.UltraButton_aktivno_NE)
        Me.Controls.Add(Me.UltraButton_aktivno_DA)
        Me.Controls.Add(Me.lblStat5)
        Me.Controls.Add(Me.txt_aktivno)
        Me.Controls.Add(Me.txt_index)
        Me.Controls.Add(Me.lblStat4)
        Me.Controls.Add(Me.txt_redoslijed)
        Me.Controls.Add(Me.lblStat3)
        Me.Controls.Add(Me.UltraButton_Ostalo)
        Me.Controls.Add(Me.lbl_payDesc_O)
        Me.Controls.Add(Me.UltraButton_Prezentacija)
        Me.Controls.Add(Me.lbl_payDesc_P)
        Me.Controls.Add(Me.lbl_payDesc_B)
        Me.Controls.Add(Me.lbl_payDesc_G)
        Me.Controls.Add(Me.lbl_payDesc_K)
        Me.Controls.Add(Me.UltraButton_Virman)
        Me.Controls.Add(Me.UltraButton_Gotovina)
        Me.Controls.Add(Me.UltraButton_Kartice)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options)
        Me.Controls.Add(Me.txt_kategorija)
        Me.Controls.Add(Me.lblStat2)
        Me.Controls.Add(Me.txt_naziv)
        Me.Controls.Add(Me.lblStat1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_NACINI_PLACANJA_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_NACINI_PLACANJA_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents txt_kategorija As System.Windows.Forms.TextBox
    Friend WithEvents lblStat2 As System.Windows.Forms.Label
    Friend WithEvents txt_naziv As System.Windows.Forms.TextBox
    Friend WithEvents lblStat1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Kartice As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Gotovina As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Virman As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_payDesc_K As System.Windows.Forms.Label
    Friend WithEvents lbl_payDesc_G As System.Windows.Forms.Label
    Friend WithEvents lbl_payDesc_B As System.Windows.Forms.Label
    Friend WithEvents lbl_payDesc_P As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Prezentacija As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_payDesc_O As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Ostalo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_redoslijed As System.Windows.Forms.TextBox
    Friend WithEvents lblStat3 As System.Windows.Forms.Label
    Friend WithEvents txt_index As System.Windows.Forms.TextBox
    Friend WithEvents lblStat4 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_aktivno_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_aktivno_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblStat5 As System.Windows.Forms.Label
    Friend WithEvents txt_aktivno As System.Windows.Forms.TextBox
End Class
