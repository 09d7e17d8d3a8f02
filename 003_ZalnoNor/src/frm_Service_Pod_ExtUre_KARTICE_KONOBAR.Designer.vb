<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_ExtUre_KARTICE_KONOBAR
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_ExtUre_KARTICE_KONOBAR))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Ukljucivanje_Zvuka = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.PictureBox_Print = New System.Windows.Forms.PictureBox()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_sound_use = New System.Windows.Forms.Label()
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(10, 3)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(356, 202)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x Blue POS pruža mogućnost korištenja digitalnih kartica za indetifikaciju konoba" & _
    "ra i logiranje u BluePOS sustav preko PS2 ili USB sučelja u obliku virtualne tipk" & _
    "ovnice."
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance1
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(260, 263)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance2
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(240, 72)
        Me.UltraButton_Cancel.TabIndex = 6
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Ukljucivanje_Zvuka
        '
        Me.UltraButton_Ukljucivanje_Zvuka.AcceptsFocus = False
        Me.UltraButton_Ukljucivanje_Zvuka.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ukljucivanje_Zvuka.Appearance = Appearance3
        Me.UltraButton_Ukljucivanje_Zvuka.Location = New System.Drawing.Point(10, 263)
        Me.UltraButton_Ukljucivanje_Zvuka.Name = "UltraButton_Ukljucivanje_Zvuka"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ukljucivanje_Zvuka.PressedAppearance = Appearance4
        Me.UltraButton_Ukljucivanje_Zvuka.Size = New System.Drawing.Size(240, 72)
        Me.UltraButton_Ukljucivanje_Zvuka.TabIndex = 5
        Me.UltraButton_Ukljucivanje_Zvuka.Text = "xUkljucivanje / iskljucivanje zvuka"
        Me.UltraButton_Ukljucivanje_Zvuka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 314)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(507, 26)
        Me.lbl_F_options.TabIndex = 3
        Me.lbl_F_options.Text = "xF8 - Uključivanje / isključivanje zvuka    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox_Print
        '
        Me.PictureBox_Print.Image = CType(resources.GetObject("PictureBox_Print.Image"), System.Drawing.Image)
        Me.PictureBox_Print.Location = New System.Drawing.Point(369, 3)
        Me.PictureBox_Print.Name = "PictureBox_Print"
        Me.PictureBox_Print.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox_Print.TabIndex = 62
        Me.PictureBox_Print.TabStop = False
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(10, 211)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(295, 31)
        Me.lbl_stat_2.TabIndex = 1
        Me.lbl_stat_2.Text = "xZvucni signal skeniranja:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_sound_use
        '
        Me.lbl_sound_use.AutoEllipsis = True
        Me.lbl_sound_use.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sound_use.ForeColor = System.Drawing.Color.White
        Me.lbl_sound_use.Location = New System.Drawing.Point(306, 206)
        Me.lbl_sound_use.Name = "lbl_sound_use"
        Me.lbl_sound_use.Size = New System.Drawing.Size(171, 40)
        Me.lbl_sound_use.TabIndex = 2
        Me.lbl_sound_use.Text = "xDANE"
        Me.lbl_sound_use.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Service_Pod_ExtUre_KARTICE_KONOBAR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(505, 341)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_sound_use)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.PictureBox_Print)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_Ukljucivanje_Zvuka)
        Me.Controls.Add(Me.lbl_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_ExtUre_KARTICE_KONOBAR"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_ExtUre_KARTICE_KONOBAR"
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Print As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Ukljucivanje_Zvuka As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_sound_use As System.Windows.Forms.Label

End Class
