<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_STOLOVI_Item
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_STOLOVI_Item))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.txt_description = New System.Windows.Forms.TextBox()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.txt_oznaka = New System.Windows.Forms.TextBox()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.PictureBox_KOCKA = New System.Windows.Forms.PictureBox()
        Me.PictureBox_VER_ROUND = New System.Windows.Forms.PictureBox()
        Me.PictureBox_VER = New System.Windows.Forms.PictureBox()
        Me.PictureBox_HOR_ROUND = New System.Windows.Forms.PictureBox()
        Me.PictureBox_HOR = New System.Windows.Forms.PictureBox()
        Me.PictureBox_KRUG = New System.Windows.Forms.PictureBox()
        Me.txt_shape = New System.Windows.Forms.TextBox()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.lbl_st_shape_1 = New System.Windows.Forms.Label()
        Me.lbl_st_shape_2 = New System.Windows.Forms.Label()
        Me.lbl_st_shape_3 = New System.Windows.Forms.Label()
        Me.lbl_st_shape_4 = New System.Windows.Forms.Label()
        Me.lbl_st_shape_5 = New System.Windows.Forms.Label()
        Me.lbl_st_shape_6 = New System.Windows.Forms.Label()
        CType(Me.PictureBox_KOCKA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_VER_ROUND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_VER, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_HOR_ROUND, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_HOR, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_KRUG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 353)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(648, 29)
        Me.lbl_F_options.TabIndex = 12
        Me.lbl_F_options.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_description
        '
        Me.txt_description.BackColor = System.Drawing.Color.White
        Me.txt_description.ForeColor = System.Drawing.Color.Black
        Me.txt_description.Location = New System.Drawing.Point(159, 50)
        Me.txt_description.MaxLength = 20
        Me.txt_description.Name = "txt_description"
        Me.txt_description.Size = New System.Drawing.Size(209, 30)
        Me.txt_description.TabIndex = 3
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(12, 49)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(145, 31)
        Me.lbl_stat2.TabIndex = 2
        Me.lbl_stat2.Text = "x Opis stola:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_oznaka
        '
        Me.txt_oznaka.BackColor = System.Drawing.Color.White
        Me.txt_oznaka.ForeColor = System.Drawing.Color.Black
        Me.txt_oznaka.Location = New System.Drawing.Point(159, 17)
        Me.txt_oznaka.MaxLength = 5
        Me.txt_oznaka.Name = "txt_oznaka"
        Me.txt_oznaka.Size = New System.Drawing.Size(81, 30)
        Me.txt_oznaka.TabIndex = 1
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(12, 16)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(145, 31)
        Me.lbl_stat1.TabIndex = 0
        Me.lbl_stat1.Text = "x Oznaka stola:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.UltraButton_down.Location = New System.Drawing.Point(132, 302)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 14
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
        Me.UltraButton_up.Location = New System.Drawing.Point(254, 302)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 15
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
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(10, 302)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 13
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
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(510, 302)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(128, 72)
        Me.UltraButton_Cancel.TabIndex = 17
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
        Me.UltraButton_OK.Location = New System.Drawing.Point(376, 302)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(128, 72)
        Me.UltraButton_OK.TabIndex = 16
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox_KOCKA
        '
        Me.PictureBox_KOCKA.Image = My.Resources.Resources.bcimg_St_Kocka_Empty_Blue
        Me.PictureBox_KOCKA.Location = New System.Drawing.Point(8, 172)
        Me.PictureBox_KOCKA.Name = "PictureBox_KOCKA"
        Me.PictureBox_KOCKA.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox_KOCKA.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_KOCKA.TabIndex = 26
        Me.PictureBox_KOCKA.TabStop = False
        '
        'PictureBox_VER_ROUND
        '
        Me.PictureBox_VER_ROUND.Image = My.Resources.Resources.bcimg_St_VerRound_Empty_Blue
        Me.PictureBox_VER_ROUND.Location = New System.Drawing.Point(538, 172)
        Me.PictureBox_VER_ROUND.Name = "PictureBox_VER_ROUND"
        Me.PictureBox_VER_ROUND.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox_VER_ROUND.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_VER_ROUND.TabIndex = 25
        Me.PictureBox_VER_ROUND.TabStop = False
        '
        'PictureBox_VER
        '
        Me.PictureBox_VER.Image = My.Resources.Resources.bcimg_St_Ver_Empty_Blue
        Me.PictureBox_VER.Location = New System.Drawing.Point(326, 172)
        Me.PictureBox_VER.Name = "PictureBox_VER"
        Me.PictureBox_VER.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox_VER.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_VER.TabIndex = 24
        Me.PictureBox_VER.TabStop = False
        '
        'PictureBox_HOR_ROUND
        '
        Me.PictureBox_HOR_ROUND.Image = My.Resources.Resources.bcimg_St_HorRound_Empty_Blue
        Me.PictureBox_HOR_ROUND.Location = New System.Drawing.Point(432, 172)
        Me.PictureBox_HOR_ROUND.Name = "PictureBox_HOR_ROUND"
        Me.PictureBox_HOR_ROUND.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox_HOR_ROUND.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_HOR_ROUND.TabIndex = 23
        Me.PictureBox_HOR_ROUND.TabStop = False
        '
        'PictureBox_HOR
        '
        Me.PictureBox_HOR.Image = My.Resources.Resources.bcimg_St_Hor_Empty_Blue
        Me.PictureBox_HOR.Location = New System.Drawing.Point(220, 172)
        Me.PictureBox_HOR.Name = "PictureBox_HOR"
        Me.PictureBox_HOR.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox_HOR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_HOR.TabIndex = 22
        Me.PictureBox_HOR.TabStop = False
        '
        'PictureBox_KRUG
        '
        Me.PictureBox_KRUG.Image = My.Resources.Resources.bcimg_St_Circ_Empty_Blue
        Me.PictureBox_KRUG.Location = New System.Drawing.Point(114, 172)
        Me.PictureBox_KRUG.Name = "PictureBox_KRUG"
        Me.PictureBox_KRUG.Size = New System.Drawing.Size(100, 100)
        Me.PictureBox_KRUG.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_KRUG.TabIndex = 21
        Me.PictureBox_KRUG.TabStop = False
        '
        'txt_shape
        '
        Me.txt_shape.BackColor = System.Drawing.Color.White
        Me.txt_shape.ForeColor = System.Drawing.Color.Black
        Me.txt_shape.Location = New System.Drawing.Point(159, 105)
        Me.txt_shape.MaxLength = 1
        Me.txt_shape.Name = "txt_shape"
        Me.txt_shape.Size = New System.Drawing.Size(81, 30)
        Me.txt_shape.TabIndex = 5
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(12, 104)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(145, 31)
        Me.lbl_stat3.TabIndex = 4
        Me.lbl_stat3.Text = "x Prikaz stola:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_st_shape_1
        '
        Me.lbl_st_shape_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_st_shape_1.Location = New System.Drawing.Point(8, 141)
        Me.lbl_st_shape_1.Name = "lbl_st_shape_1"
        Me.lbl_st_shape_1.Size = New System.Drawing.Size(100, 30)
        Me.lbl_st_shape_1.TabIndex = 6
        Me.lbl_st_shape_1.Text = "x 1"
        Me.lbl_st_shape_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_st_shape_2
        '
        Me.lbl_st_shape_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_st_shape_2.Location = New System.Drawing.Point(114, 141)
        Me.lbl_st_shape_2.Name = "lbl_st_shape_2"
        Me.lbl_st_shape_2.Size = New System.Drawing.Size(100, 30)
        Me.lbl_st_shape_2.TabIndex = 7
        Me.lbl_st_shape_2.Text = "x 2"
        Me.lbl_st_shape_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_st_shape_3
        '
        Me.lbl_st_shape_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_st_shape_3.Location = New System.Drawing.Point(220, 141)
        Me.lbl_st_shape_3.Name = "lbl_st_shape_3"
        Me.lbl_st_shape_3.Size = New System.Drawing.Size(100, 30)
        Me.lbl_st_shape_3.TabIndex = 8
        Me.lbl_st_shape_3.Text = "x 3"
        Me.lbl_st_shape_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_st_shape_4
        '
        Me.lbl_st_shape_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_st_shape_4.Location = New System.Drawing.Point(326, 141)
        Me.lbl_st_shape_4.Name = "lbl_st_shape_4"
        Me.lbl_st_shape_4.Size = New System.Drawing.Size(100, 30)
        Me.lbl_st_shape_4.TabIndex = 9
        Me.lbl_st_shape_4.Text = "x 4"
        Me.lbl_st_shape_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_st_shape_5
        '
        Me.lbl_st_shape_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_st_shape_5.Location = New System.Drawing.Point(432, 141)
        Me.lbl_st_shape_5.Name = "lbl_st_shape_5"
        Me.lbl_st_shape_5.Size = New System.Drawing.Size(100, 30)
        Me.lbl_st_shape_5.TabIndex = 10
        Me.lbl_st_shape_5.Text = "x 5"
        Me.lbl_st_shape_5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_st_shape_6
        '
        Me.lbl_st_shape_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_st_shape_6.Location = New System.Drawing.Point(538, 141)
        Me.lbl_st_shape_6.Name = "lbl_st_shape_6"
        Me.lbl_st_shape_6.Size = New System.Drawing.Size(100, 30)
        Me.lbl_st_shape_6.TabIndex = 11
        Me.lbl_st_shape_6.Text = "x 6"
        Me.lbl_st_shape_6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Osnovno_STOLOVI_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(646, 383)
        Me.Controls.Add(Me.lbl_st_shape_6)
        Me.Controls.Add(Me.lbl_st_shape_5)
        Me.Controls.Add(Me.lbl_st_shape_4)
        Me.Controls.Add(Me.lbl_st_shape_3)
        Me.Controls.Add(Me.lbl_st_shape_2)
        Me.Controls.Add(Me.lbl_st_shape_1)
        Me.Controls.Add(Me.txt_shape)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.PictureBox_KOCKA)
        Me.Controls.Add(Me.PictureBox_VER_ROUND)
        Me.Controls.Add(Me.PictureBox_VER)
        Me.Controls.Add(Me.PictureBox_HOR_ROUND)
        Me.Controls.Add(Me.PictureBox_HOR)
        Me.Controls.Add(Me.PictureBox_KRUG)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.txt_oznaka)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.txt_description)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_STOLOVI_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_STOLOVI_Item"
        CType(Me.PictureBox_KOCKA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_VER_ROUND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_VER, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_HOR_ROUND, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_HOR, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_KRUG, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents txt_description As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents txt_oznaka As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PictureBox_KOCKA As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_VER_ROUND As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_VER As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_HOR_ROUND As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_HOR As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox_KRUG As System.Windows.Forms.PictureBox
    Friend WithEvents txt_shape As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_st_shape_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_st_shape_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_st_shape_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_st_shape_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_st_shape_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_st_shape_6 As System.Windows.Forms.Label
End Class
