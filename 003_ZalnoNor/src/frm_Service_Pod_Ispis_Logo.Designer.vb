<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_Ispis_LOGO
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Ispis_LOGO))
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Delete_Logo = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Browse_Logo = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.OpenFileDialog_Logo = New System.Windows.Forms.OpenFileDialog()
        Me.picbox_logo = New System.Windows.Forms.PictureBox()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.picbox_bill_image = New System.Windows.Forms.PictureBox()
        Me.UltraButton_Browse_BillImage = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Delete_BillImage = New Infragistics.Win.Misc.UltraButton()
        CType(Me.picbox_logo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_bill_image, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 380)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(588, 26)
        Me.lbl_F_options_2.TabIndex = 3
        Me.lbl_F_options_2.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 354)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(588, 26)
        Me.lbl_F_options_1.TabIndex = 4
        Me.lbl_F_options_1.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(472, 327)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance20
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Cancel.TabIndex = 9
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Delete_Logo
        '
        Me.UltraButton_Delete_Logo.AcceptsFocus = False
        Me.UltraButton_Delete_Logo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete_Logo.Appearance = Appearance11
        Me.UltraButton_Delete_Logo.Location = New System.Drawing.Point(124, 327)
        Me.UltraButton_Delete_Logo.Name = "UltraButton_Delete_Logo"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete_Logo.PressedAppearance = Appearance8
        Me.UltraButton_Delete_Logo.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Delete_Logo.TabIndex = 6
        Me.UltraButton_Delete_Logo.Text = "xBrisi logo"
        Me.UltraButton_Delete_Logo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Browse_Logo
        '
        Me.UltraButton_Browse_Logo.AcceptsFocus = False
        Me.UltraButton_Browse_Logo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Browse_Logo.Appearance = Appearance1
        Me.UltraButton_Browse_Logo.Location = New System.Drawing.Point(8, 327)
        Me.UltraButton_Browse_Logo.Name = "UltraButton_Browse_Logo"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Browse_Logo.PressedAppearance = Appearance12
        Me.UltraButton_Browse_Logo.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Browse_Logo.TabIndex = 5
        Me.UltraButton_Browse_Logo.Text = "xOdaberi logo"
        Me.UltraButton_Browse_Logo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_stat_1.Location = New System.Drawing.Point(12, 110)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(245, 100)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "x Logo tvrtke koji se ispisuje na razlicitim dokumentima."
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_headline.Location = New System.Drawing.Point(9, 4)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(578, 98)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x LOGO TVRTKE I DODATNA SLIKA ZA RACUN"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog_Logo
        '
        '
        'picbox_logo
        '
        Me.picbox_logo.BackColor = System.Drawing.Color.White
        Me.picbox_logo.Image = Global.ZalnoNor.My.Resources.Resources.img_bluepos_logo_300_x_100
        Me.picbox_logo.Location = New System.Drawing.Point(278, 110)
        Me.picbox_logo.Name = "picbox_logo"
        Me.picbox_logo.Size = New System.Drawing.Size(300, 100)
        Me.picbox_logo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_logo.TabIndex = 0
        Me.picbox_logo.TabStop = False
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_stat_2.Location = New System.Drawing.Point(12, 216)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(245, 100)
        Me.lbl_stat_2.TabIndex = 2
        Me.lbl_stat_2.Text = "x Dodatna slika koja se ispisuje na dnu racuna"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'picbox_bill_image
        '
        Me.picbox_bill_image.BackColor = System.Drawing.Color.White
        Me.picbox_bill_image.Image = Global.ZalnoNor.My.Resources.Resources.img_bluepos_logo_300_x_100
        Me.picbox_bill_image.Location = New System.Drawing.Point(278, 216)
        Me.picbox_bill_image.Name = "picbox_bill_image"
        Me.picbox_bill_image.Size = New System.Drawing.Size(300, 100)
        Me.picbox_bill_image.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_bill_image.TabIndex = 7
        Me.picbox_bill_image.TabStop = False
        '
        'UltraButton_Browse_BillImage
        '
        Me.UltraButton_Browse_BillImage.AcceptsFocus = False
        Me.UltraButton_Browse_BillImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Browse_BillImage.Appearance = Appearance18
        Me.UltraButton_Browse_BillImage.Location = New System.Drawing.Point(240, 327)
        Me.UltraButton_Browse_BillImage.Name = "UltraButton_Browse_BillImage"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Browse_BillImage.PressedAppearance = Appearance13
        Me.UltraButton_Browse_BillImage.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Browse_BillImage.TabIndex = 7
        Me.UltraButton_Browse_BillImage.Text = "xOdaberi dodatnu sliku"
        Me.UltraButton_Browse_BillImage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Delete_BillImage
        '
        Me.UltraButton_Delete_BillImage.AcceptsFocus = False
        Me.UltraButton_Delete_BillImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete_BillImage.Appearance = Appearance19
        Me.UltraButton_Delete_BillImage.Location = New System.Drawing.Point(356, 327)
        Me.UltraButton_Delete_BillImage.Name = "UltraButton_Delete_BillImage"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Delete_BillImage.PressedAppearance = Appearance4
        Me.UltraButton_Delete_BillImage.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Delete_BillImage.TabIndex = 8
        Me.UltraButton_Delete_BillImage.Text = "xBrisi dodatnu sliku"
        Me.UltraButton_Delete_BillImage.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Service_Pod_Ispis_LOGO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(588, 406)
        Me.Controls.Add(Me.UltraButton_Delete_BillImage)
        Me.Controls.Add(Me.UltraButton_Browse_BillImage)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.picbox_bill_image)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.UltraButton_Browse_Logo)
        Me.Controls.Add(Me.UltraButton_Delete_Logo)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.picbox_logo)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_Ispis_LOGO"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Ispis_LOGO"
        CType(Me.picbox_logo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_bill_image, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents picbox_logo As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Delete_Logo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Browse_Logo As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog_Logo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents picbox_bill_image As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_Browse_BillImage As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Delete_BillImage As Infragistics.Win.Misc.UltraButton
End Class
