<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_ExtSus_ZALNONOR_Item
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_ExtSus_ZALNONOR_Item))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_stat7 = New System.Windows.Forms.Label()
        Me.lbl_stat6 = New System.Windows.Forms.Label()
        Me.lbl_stat4 = New System.Windows.Forms.Label()
        Me.lbl_stat5 = New System.Windows.Forms.Label()
        Me.PictureBoxMain = New System.Windows.Forms.PictureBox()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.txt_db_adresa = New System.Windows.Forms.TextBox()
        Me.txt_db_name = New System.Windows.Forms.TextBox()
        Me.txt_db_user = New System.Windows.Forms.TextBox()
        Me.txt_db_pswd = New System.Windows.Forms.TextBox()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.txt_name = New System.Windows.Forms.TextBox()
        Me.txt_description = New System.Windows.Forms.TextBox()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.lbl_db_adresa = New System.Windows.Forms.Label()
        Me.lbl_db_name = New System.Windows.Forms.Label()
        Me.lbl_db_user = New System.Windows.Forms.Label()
        Me.lbl_db_pswd = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_name = New System.Windows.Forms.Label()
        Me.txt_index = New System.Windows.Forms.TextBox()
        Me.lbl_stat8 = New System.Windows.Forms.Label()
        Me.lbl_index = New System.Windows.Forms.Label()
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_stat7
        '
        Me.lbl_stat7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat7.Location = New System.Drawing.Point(12, 457)
        Me.lbl_stat7.Name = "lbl_stat7"
        Me.lbl_stat7.Size = New System.Drawing.Size(236, 30)
        Me.lbl_stat7.TabIndex = 19
        Me.lbl_stat7.Text = "x Lozinka:"
        Me.lbl_stat7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat6
        '
        Me.lbl_stat6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat6.Location = New System.Drawing.Point(12, 421)
        Me.lbl_stat6.Name = "lbl_stat6"
        Me.lbl_stat6.Size = New System.Drawing.Size(236, 30)
        Me.lbl_stat6.TabIndex = 16
        Me.lbl_stat6.Text = "x Korisnicko ime:"
        Me.lbl_stat6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat4
        '
        Me.lbl_stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat4.Location = New System.Drawing.Point(12, 349)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(236, 30)
        Me.lbl_stat4.TabIndex = 10
        Me.lbl_stat4.Text = "x Adresa baze podataka:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat5
        '
        Me.lbl_stat5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat5.Location = New System.Drawing.Point(12, 385)
        Me.lbl_stat5.Name = "lbl_stat5"
        Me.lbl_stat5.Size = New System.Drawing.Size(236, 30)
        Me.lbl_stat5.TabIndex = 13
        Me.lbl_stat5.Text = "x Naziv baze podataka:"
        Me.lbl_stat5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBoxMain
        '
        Me.PictureBoxMain.Image = CType(resources.GetObject("PictureBoxMain.Image"), System.Drawing.Image)
        Me.PictureBoxMain.Location = New System.Drawing.Point(532, 7)
        Me.PictureBoxMain.Name = "PictureBoxMain"
        Me.PictureBoxMain.Size = New System.Drawing.Size(130, 133)
        Me.PictureBoxMain.TabIndex = 65
        Me.PictureBoxMain.TabStop = False
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 568)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(671, 26)
        Me.lab_F_options.TabIndex = 22
        Me.lab_F_options.Text = "x  ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.UltraButton_down.Location = New System.Drawing.Point(140, 516)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_down.TabIndex = 24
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
        Me.UltraButton_up.Location = New System.Drawing.Point(272, 516)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_up.TabIndex = 25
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
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 516)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(126, 72)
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
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(536, 516)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(126, 72)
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
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(404, 516)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_OK.TabIndex = 26
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_db_adresa
        '
        Me.txt_db_adresa.BackColor = System.Drawing.Color.White
        Me.txt_db_adresa.ForeColor = System.Drawing.Color.Black
        Me.txt_db_adresa.Location = New System.Drawing.Point(254, 349)
        Me.txt_db_adresa.MaxLength = 50
        Me.txt_db_adresa.Name = "txt_db_adresa"
        Me.txt_db_adresa.Size = New System.Drawing.Size(404, 30)
        Me.txt_db_adresa.TabIndex = 11
        '
        'txt_db_name
        '
        Me.txt_db_name.BackColor = System.Drawing.Color.White
        Me.txt_db_name.ForeColor = System.Drawing.Color.Black
        Me.txt_db_name.Location = New System.Drawing.Point(254, 385)
        Me.txt_db_name.MaxLength = 50
        Me.txt_db_name.Name = "txt_db_name"
        Me.txt_db_name.Size = New System.Drawing.Size(404, 30)
        Me.txt_db_name.TabIndex = 14
        '
        'txt_db_user
        '
        Me.txt_db_user.BackColor = System.Drawing.Color.White
        Me.txt_db_user.ForeColor = System.Drawing.Color.Black
        Me.txt_db_user.Location = New System.Drawing.Point(254, 421)
        Me.txt_db_user.MaxLength = 20
        Me.txt_db_user.Name = "txt_db_user"
        Me.txt_db_user.Size = New System.Drawing.Size(404, 30)
        Me.txt_db_user.TabIndex = 17
        '
        'txt_db_pswd
        '
        Me.txt_db_pswd.BackColor = System.Drawing.Color.White
        Me.txt_db_pswd.ForeColor = System.Drawing.Color.Black
        Me.txt_db_pswd.Location = New System.Drawing.Point(254, 457)
        Me.txt_db_pswd.MaxLength = 20
        Me.txt_db_pswd.Name = "txt_db_pswd"
        Me.txt_db_pswd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txt_db_pswd.Size = New System.Drawing.Size(404, 30)
        Me.txt_db_pswd.TabIndex = 20
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(14, 7)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(501, 133)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "X EKSTERNA ZALNONOR BAZA PODATAKA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_name
        '
        Me.txt_name.BackColor = System.Drawing.Color.White
        Me.txt_name.ForeColor = System.Drawing.Color.Black
        Me.txt_name.Location = New System.Drawing.Point(21, 182)
        Me.txt_name.MaxLength = 50
        Me.txt_name.Name = "txt_name"
        Me.txt_name.Size = New System.Drawing.Size(637, 30)
        Me.txt_name.TabIndex = 2
        '
        'txt_description
        '
        Me.txt_description.BackColor = System.Drawing.Color.White
        Me.txt_description.ForeColor = System.Drawing.Color.Black
        Me.txt_description.Location = New System.Drawing.Point(21, 247)
        Me.txt_description.MaxLength = 100
        Me.txt_description.Name = "txt_description"
        Me.txt_description.Size = New System.Drawing.Size(637, 30)
        Me.txt_description.TabIndex = 5
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(12, 151)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(429, 30)
        Me.lbl_stat1.TabIndex = 1
        Me.lbl_stat1.Text = "x Naziv veze:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(12, 216)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(428, 30)
        Me.lbl_stat2.TabIndex = 4
        Me.lbl_stat2.Text = "x Opis veze:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_db_adresa
        '
        Me.lbl_db_adresa.ForeColor = System.Drawing.Color.White
        Me.lbl_db_adresa.Location = New System.Drawing.Point(251, 349)
        Me.lbl_db_adresa.Name = "lbl_db_adresa"
        Me.lbl_db_adresa.Size = New System.Drawing.Size(414, 30)
        Me.lbl_db_adresa.TabIndex = 12
        Me.lbl_db_adresa.Text = "x Poslovna godina:"
        Me.lbl_db_adresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_db_name
        '
        Me.lbl_db_name.ForeColor = System.Drawing.Color.White
        Me.lbl_db_name.Location = New System.Drawing.Point(250, 385)
        Me.lbl_db_name.Name = "lbl_db_name"
        Me.lbl_db_name.Size = New System.Drawing.Size(414, 30)
        Me.lbl_db_name.TabIndex = 15
        Me.lbl_db_name.Text = "x ZalnoNor_2014"
        Me.lbl_db_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_db_user
        '
        Me.lbl_db_user.ForeColor = System.Drawing.Color.White
        Me.lbl_db_user.Location = New System.Drawing.Point(251, 421)
        Me.lbl_db_user.Name = "lbl_db_user"
        Me.lbl_db_user.Size = New System.Drawing.Size(414, 30)
        Me.lbl_db_user.TabIndex = 18
        Me.lbl_db_user.Text = "x sa"
        Me.lbl_db_user.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_db_pswd
        '
        Me.lbl_db_pswd.ForeColor = System.Drawing.Color.White
        Me.lbl_db_pswd.Location = New System.Drawing.Point(250, 457)
        Me.lbl_db_pswd.Name = "lbl_db_pswd"
        Me.lbl_db_pswd.Size = New System.Drawing.Size(414, 30)
        Me.lbl_db_pswd.TabIndex = 21
        Me.lbl_db_pswd.Text = "x <password>"
        Me.lbl_db_pswd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_description
        '
        Me.lbl_description.ForeColor = System.Drawing.Color.White
        Me.lbl_description.Location = New System.Drawing.Point(23, 247)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(642, 30)
        Me.lbl_description.TabIndex = 6
        Me.lbl_description.Text = "x Opis ide ovdje"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_name
        '
        Me.lbl_name.ForeColor = System.Drawing.Color.White
        Me.lbl_name.Location = New System.Drawing.Point(23, 182)
        Me.lbl_name.Name = "lbl_name"
        Me.lbl_name.Size = New System.Drawing.Size(642, 30)
        Me.lbl_name.TabIndex = 3
        Me.lbl_name.Text = "x Naziv ide ovdje"
        Me.lbl_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_index
        '
        Me.txt_index.BackColor = System.Drawing.Color.White
        Me.txt_index.ForeColor = System.Drawing.Color.Black
        Me.txt_index.Location = New System.Drawing.Point(178, 289)
        Me.txt_index.MaxLength = 4
        Me.txt_index.Name = "txt_index"
        Me.txt_index.Size = New System.Drawing.Size(104, 30)
        Me.txt_index.TabIndex = 8
        '
        'lbl_stat8
        '
        Me.lbl_stat8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat8.Location = New System.Drawing.Point(12, 289)
        Me.lbl_stat8.Name = "lbl_stat8"
        Me.lbl_stat8.Size = New System.Drawing.Size(162, 30)
        Me.lbl_stat8.TabIndex = 7
        Me.lbl_stat8.Text = "x Indeks prikaza:"
        Me.lbl_stat8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_index
        '
        Me.lbl_index.ForeColor = System.Drawing.Color.White
        Me.lbl_index.Location = New System.Drawing.Point(175, 289)
        Me.lbl_index.Name = "lbl_index"
        Me.lbl_index.Size = New System.Drawing.Size(127, 30)
        Me.lbl_index.TabIndex = 9
        Me.lbl_index.Text = "x 34"
        Me.lbl_index.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Service_Pod_ExtSus_ZALNONOR_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(670, 595)
        Me.Controls.Add(Me.txt_index)
        Me.Controls.Add(Me.lbl_stat8)
        Me.Controls.Add(Me.lbl_index)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.txt_description)
        Me.Controls.Add(Me.txt_name)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.txt_db_pswd)
        Me.Controls.Add(Me.txt_db_user)
        Me.Controls.Add(Me.txt_db_name)
        Me.Controls.Add(Me.txt_db_adresa)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.PictureBoxMain)
        Me.Controls.Add(Me.lbl_stat7)
        Me.Controls.Add(Me.lbl_stat6)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.lbl_stat5)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_name)
        Me.Controls.Add(Me.lbl_db_user)
        Me.Controls.Add(Me.lbl_db_name)
        Me.Controls.Add(Me.lbl_db_adresa)
        Me.Controls.Add(Me.lbl_db_pswd)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_ExtSus_ZALNONOR_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_ExtSus_ZALNONOR_Item"
        CType(Me.PictureBoxMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_stat7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat6 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat5 As System.Windows.Forms.Label
    Friend WithEvents PictureBoxMain As System.Windows.Forms.PictureBox
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_db_adresa As System.Windows.Forms.TextBox
    Friend WithEvents txt_db_name As System.Windows.Forms.TextBox
    Friend WithEvents txt_db_user As System.Windows.Forms.TextBox
    Friend WithEvents txt_db_pswd As System.Windows.Forms.TextBox
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents txt_name As System.Windows.Forms.TextBox
    Friend WithEvents txt_description As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_db_adresa As System.Windows.Forms.Label
    Friend WithEvents lbl_db_name As System.Windows.Forms.Label
    Friend WithEvents lbl_db_user As System.Windows.Forms.Label
    Friend WithEvents lbl_db_pswd As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_name As System.Windows.Forms.Label
    Friend WithEvents txt_index As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat8 As System.Windows.Forms.Label
    Friend WithEvents lbl_index As System.Windows.Forms.Label

End Class
