<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_TopLista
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_TopLista))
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
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.UltraButton_Use_NE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Use_DA = New Infragistics.Win.Misc.UltraButton()
        Me.txt_use_da_ne = New System.Windows.Forms.TextBox()
        Me.lbl_use_da_ne = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.txt_broj_artikala = New System.Windows.Forms.TextBox()
        Me.lbl_broj_artikala = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_redoslijed_index = New System.Windows.Forms.Label()
        Me.UltraButton_Select_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.txt_redoslijed = New System.Windows.Forms.TextBox()
        Me.lbl_redoslijed = New System.Windows.Forms.Label()
        Me.UltraButton_Izmjena = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Select_BrArtikala = New Infragistics.Win.Misc.UltraButton()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 457)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(680, 29)
        Me.lbl_F_options.TabIndex = 16
        Me.lbl_F_options.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance1
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(410, 406)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance2
        Me.UltraButton_OK.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_OK.TabIndex = 20
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance3
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(142, 406)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance4
        Me.UltraButton_down.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_down.TabIndex = 18
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance5
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(276, 406)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance6
        Me.UltraButton_up.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_up.TabIndex = 19
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance7
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 406)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance8
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Keyboard.TabIndex = 17
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance9
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(544, 406)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance10
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Cancel.TabIndex = 22
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(6, 86)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(533, 93)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = resources.GetString("lbl_description.Text")
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_main.Location = New System.Drawing.Point(5, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(534, 82)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "X TOUCH SCREEN GRUPA ARTIKALA - TOP PRODAJA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(10, 191)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(405, 39)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "x Koristenje Top liste touch screen grupe:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Use_NE
        '
        Me.UltraButton_Use_NE.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Use_NE.Appearance = Appearance11
        Me.UltraButton_Use_NE.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Use_NE.Location = New System.Drawing.Point(590, 185)
        Me.UltraButton_Use_NE.Name = "UltraButton_Use_NE"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Use_NE.PressedAppearance = Appearance12
        Me.UltraButton_Use_NE.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_Use_NE.TabIndex = 6
        Me.UltraButton_Use_NE.Text = "x NE"
        Me.UltraButton_Use_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Use_DA
        '
        Me.UltraButton_Use_DA.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Use_DA.Appearance = Appearance13
        Me.UltraButton_Use_DA.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Use_DA.Location = New System.Drawing.Point(494, 185)
        Me.UltraButton_Use_DA.Name = "UltraButton_Use_DA"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Use_DA.PressedAppearance = Appearance14
        Me.UltraButton_Use_DA.Size = New System.Drawing.Size(80, 50)
        Me.UltraButton_Use_DA.TabIndex = 5
        Me.UltraButton_Use_DA.Text = "x DA"
        Me.UltraButton_Use_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_use_da_ne
        '
        Me.txt_use_da_ne.BackColor = System.Drawing.Color.White
        Me.txt_use_da_ne.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_use_da_ne.ForeColor = System.Drawing.Color.Black
        Me.txt_use_da_ne.Location = New System.Drawing.Point(419, 193)
        Me.txt_use_da_ne.MaxLength = 1
        Me.txt_use_da_ne.Name = "txt_use_da_ne"
        Me.txt_use_da_ne.Size = New System.Drawing.Size(59, 36)
        Me.txt_use_da_ne.TabIndex = 3
        '
        'lbl_use_da_ne
        '
        Me.lbl_use_da_ne.AutoEllipsis = True
        Me.lbl_use_da_ne.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_use_da_ne.ForeColor = System.Drawing.Color.White
        Me.lbl_use_da_ne.Location = New System.Drawing.Point(417, 191)
        Me.lbl_use_da_ne.Name = "lbl_use_da_ne"
        Me.lbl_use_da_ne.Size = New System.Drawing.Size(247, 40)
        Me.lbl_use_da_ne.TabIndex = 4
        Me.lbl_use_da_ne.Text = "x1234567890"
        Me.lbl_use_da_ne.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(12, 261)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(400, 31)
        Me.lbl_stat_2.TabIndex = 7
        Me.lbl_stat_2.Text = "x Broj artikala koji se prikazuju u TS grupi:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_broj_artikala
        '
        Me.txt_broj_artikala.BackColor = System.Drawing.Color.White
        Me.txt_broj_artikala.ForeColor = System.Drawing.Color.Black
        Me.txt_broj_artikala.Location = New System.Drawing.Point(419, 261)
        Me.txt_broj_artikala.MaxLength = 7
        Me.txt_broj_artikala.Name = "txt_broj_artikala"
        Me.txt_broj_artikala.ReadOnly = True
        Me.txt_broj_artikala.Size = New System.Drawing.Size(172, 30)
        Me.txt_broj_artikala.TabIndex = 8
        '
        'lbl_broj_artikala
        '
        Me.lbl_broj_artikala.AutoEllipsis = True
        Me.lbl_broj_artikala.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_artikala.Location = New System.Drawing.Point(416, 261)
        Me.lbl_broj_artikala.Name = "lbl_broj_artikala"
        Me.lbl_broj_artikala.Size = New System.Drawing.Size(248, 31)
        Me.lbl_broj_artikala.TabIndex = 9
        Me.lbl_broj_artikala.Text = "12345678"
        Me.lbl_broj_artikala.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(12, 319)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(384, 31)
        Me.lbl_stat_3.TabIndex = 11
        Me.lbl_stat_3.Text = "xRedoslijed prikaza artikala u TS grupi:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_redoslijed_index
        '
        Me.lbl_redoslijed_index.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_redoslijed_index.Location = New System.Drawing.Point(403, 318)
        Me.lbl_redoslijed_index.Name = "lbl_redoslijed_index"
        Me.lbl_redoslijed_index.Size = New System.Drawing.Size(10, 31)
        Me.lbl_redoslijed_index.TabIndex = 12
        Me.lbl_redoslijed_index.Text = " "
        Me.lbl_redoslijed_index.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_redoslijed_index.Visible = False
        '
        'UltraButton_Select_Redoslijed
        '
        Me.UltraButton_Select_Redoslijed.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_Redoslijed.Appearance = Appearance15
        Me.UltraButton_Select_Redoslijed.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_Redoslijed.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_Redoslijed.Location = New System.Drawing.Point(610, 317)
        Me.UltraButton_Select_Redoslijed.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_Redoslijed.Name = "UltraButton_Select_Redoslijed"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_Redoslijed.PressedAppearance = Appearance16
        Me.UltraButton_Select_Redoslijed.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Select_Redoslijed.TabIndex = 15
        Me.UltraButton_Select_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_redoslijed
        '
        Me.txt_redoslijed.BackColor = System.Drawing.Color.White
        Me.txt_redoslijed.ForeColor = System.Drawing.Color.Black
        Me.txt_redoslijed.Location = New System.Drawing.Point(419, 319)
        Me.txt_redoslijed.MaxLength = 7
        Me.txt_redoslijed.Name = "txt_redoslijed"
        Me.txt_redoslijed.ReadOnly = True
        Me.txt_redoslijed.Size = New System.Drawing.Size(172, 30)
        Me.txt_redoslijed.TabIndex = 14
        '
        'lbl_redoslijed
        '
        Me.lbl_redoslijed.AutoEllipsis = True
        Me.lbl_redoslijed.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_redoslijed.Location = New System.Drawing.Point(416, 319)
        Me.lbl_redoslijed.Name = "lbl_redoslijed"
        Me.lbl_redoslijed.Size = New System.Drawing.Size(183, 31)
        Me.lbl_redoslijed.TabIndex = 13
        Me.lbl_redoslijed.Text = "12345678"
        Me.lbl_redoslijed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Izmjena
        '
        Me.UltraButton_Izmjena.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.Appearance = Appearance17
        Me.UltraButton_Izmjena.Location = New System.Drawing.Point(398, 406)
        Me.UltraButton_Izmjena.Name = "UltraButton_Izmjena"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.PressedAppearance = Appearance18
        Me.UltraButton_Izmjena.Size = New System.Drawing.Size(138, 72)
        Me.UltraButton_Izmjena.TabIndex = 21
        Me.UltraButton_Izmjena.Text = "x Izmjeni"
        Me.UltraButton_Izmjena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Select_BrArtikala
        '
        Me.UltraButton_Select_BrArtikala.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Select_BrArtikala.Appearance = Appearance19
        Me.UltraButton_Select_BrArtikala.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Select_BrArtikala.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Select_BrArtikala.Location = New System.Drawing.Point(610, 259)
        Me.UltraButton_Select_BrArtikala.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Select_BrArtikala.Name = "UltraButton_Select_BrArtikala"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Select_BrArtikala.PressedAppearance = Appearance20
        Me.UltraButton_Select_BrArtikala.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Select_BrArtikala.TabIndex = 10
        Me.UltraButton_Select_BrArtikala.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(542, 20)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(128, 128)
        Me.PictureBoxMain.TabIndex = 112
        Me.PictureBoxMain.TabStop = False
        '
        'frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_TopLista
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(678, 487)
        Me.Controls.Add(Me.UltraButton_Select_BrArtikala)
        Me.Controls.Add(Me.UltraButton_Select_Redoslijed)
        Me.Controls.Add(Me.txt_redoslijed)
        Me.Controls.Add(Me.lbl_redoslijed)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.lbl_redoslijed_index)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.txt_broj_artikala)
        Me.Controls.Add(Me.lbl_broj_artikala)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.UltraButton_Use_NE)
        Me.Controls.Add(Me.UltraButton_Use_DA)
        Me.Controls.Add(Me.txt_use_da_ne)
        Me.Controls.Add(Me.lbl_use_da_ne)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraButton_Izmjena)
        Me.Controls.Add(Me.lbl_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_TopLista"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Rest_TOUCH_GROUP_ARTIKLI_TopLista"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Use_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Use_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_use_da_ne As System.Windows.Forms.TextBox
    Friend WithEvents lbl_use_da_ne As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents txt_broj_artikala As System.Windows.Forms.TextBox
    Friend WithEvents lbl_broj_artikala As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_redoslijed_index As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_Select_Redoslijed As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_redoslijed As System.Windows.Forms.TextBox
    Friend WithEvents lbl_redoslijed As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Izmjena As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Select_BrArtikala As Infragistics.Win.Misc.UltraButton
End Class
