<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_SPLASHSCREEN_WARNING_PLACANJE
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_SPLASHSCREEN_WARNING_PLACANJE))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.picbox_main = New System.Windows.Forms.PictureBox()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.picbox_warning = New System.Windows.Forms.PictureBox()
        Me.picbox_info = New System.Windows.Forms.PictureBox()
        Me.picbox_locked = New System.Windows.Forms.PictureBox()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_period_placanje = New System.Windows.Forms.Label()
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_warning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_info, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picbox_locked, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(12, 9)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(487, 51)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x PODSJETNIK ZA PLACANJE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance11
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(475, 486)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance12
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(220, 72)
        Me.UltraButton_Cancel.TabIndex = 6
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance13
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(245, 486)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance14
        Me.UltraButton_OK.Size = New System.Drawing.Size(220, 72)
        Me.UltraButton_OK.TabIndex = 5
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(12, 61)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(487, 144)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "x Poštovani, Uvidom u evidenciju ZalnoNor dugovanja, podsjećamo Vas na postojanje" & _
            " dugovanja po jednoj ili više stavki. Detalji dugovanja poslani su Vam u obliku " & _
            "Email-a i SMS poruke."
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picbox_main
        '
        Me.picbox_main.Location = New System.Drawing.Point(500, 9)
        Me.picbox_main.Name = "picbox_main"
        Me.picbox_main.Size = New System.Drawing.Size(196, 196)
        Me.picbox_main.TabIndex = 30
        Me.picbox_main.TabStop = False
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(12, 349)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(684, 64)
        Me.lbl_stat_3.TabIndex = 3
        Me.lbl_stat_3.Text = "x Ukoliko je navedeni dug u međuvremenu podmiren, primite naše isprike i zanemari" & _
            "te ovu obavijest."
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(34, 414)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(662, 38)
        Me.lbl_stat_4.TabIndex = 4
        Me.lbl_stat_4.Text = "x Vaš ZalnoNor Tim"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(12, 206)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(684, 103)
        Me.lbl_stat_2.TabIndex = 2
        Me.lbl_stat_2.Text = "x Molimo podmirite otvorena dugovanja u roku od 10 dana kako ne bi došlo do onemog" & _
            "ućavanja usluge koja je definirana ugovorom o korištenju ZalnoNor programa."
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(1, 540)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(700, 26)
        Me.lbl_F_options.TabIndex = 7
        Me.lbl_F_options.Text = "xx ENTER - Nastavi    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picbox_warning
        '
        Me.picbox_warning.Image = CType(resources.GetObject("picbox_warning.Image"), System.Drawing.Image)
        Me.picbox_warning.Location = New System.Drawing.Point(51, 473)
        Me.picbox_warning.Name = "picbox_warning"
        Me.picbox_warning.Size = New System.Drawing.Size(40, 38)
        Me.picbox_warning.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_warning.TabIndex = 31
        Me.picbox_warning.TabStop = False
        Me.picbox_warning.Visible = False
        '
        'picbox_info
        '
        Me.picbox_info.Image = CType(resources.GetObject("picbox_info.Image"), System.Drawing.Image)
        Me.picbox_info.Location = New System.Drawing.Point(5, 473)
        Me.picbox_info.Name = "picbox_info"
        Me.picbox_info.Size = New System.Drawing.Size(40, 38)
        Me.picbox_info.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_info.TabIndex = 31
        Me.picbox_info.TabStop = False
        Me.picbox_info.Visible = False
        '
        'picbox_locked
        '
        Me.picbox_locked.Image = CType(resources.GetObject("picbox_locked.Image"), System.Drawing.Image)
        Me.picbox_locked.Location = New System.Drawing.Point(97, 473)
        Me.picbox_locked.Name = "picbox_locked"
        Me.picbox_locked.Size = New System.Drawing.Size(40, 38)
        Me.picbox_locked.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_locked.TabIndex = 32
        Me.picbox_locked.TabStop = False
        Me.picbox_locked.Visible = False
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(14, 310)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(280, 38)
        Me.lbl_stat_5.TabIndex = 33
        Me.lbl_stat_5.Text = "x Preostali period za placanje:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_period_placanje
        '
        Me.lbl_period_placanje.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period_placanje.ForeColor = System.Drawing.Color.White
        Me.lbl_period_placanje.Location = New System.Drawing.Point(295, 310)
        Me.lbl_period_placanje.Name = "lbl_period_placanje"
        Me.lbl_period_placanje.Size = New System.Drawing.Size(401, 38)
        Me.lbl_period_placanje.TabIndex = 34
        Me.lbl_period_placanje.Text = "x 2 Dana, 4 Sata, 13 Min"
        Me.lbl_period_placanje.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Pub_SPLASHSCREEN_WARNING_PLACANJE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(702, 566)
        Me.Controls.Add(Me.lbl_period_placanje)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.picbox_locked)
        Me.Controls.Add(Me.picbox_info)
        Me.Controls.Add(Me.picbox_warning)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.picbox_main)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_SPLASHSCREEN_WARNING_PLACANJE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_SPLASHSCREEN_WARNING_PLACANJE"
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_warning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_info, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picbox_locked, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents picbox_main As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents picbox_warning As System.Windows.Forms.PictureBox
    Friend WithEvents picbox_info As System.Windows.Forms.PictureBox
    Friend WithEvents picbox_locked As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_period_placanje As System.Windows.Forms.Label
End Class
