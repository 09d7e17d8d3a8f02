<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Izvj_Rest_PROFIT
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Rest_PROFIT))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_period = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_profit = New System.Windows.Forms.Label()
        Me.lbl_promet_po_prodajnim_cijenama = New System.Windows.Forms.Label()
        Me.lbl_stat_utrosak_po_nabavnim_cijenama = New System.Windows.Forms.Label()
        Me.lbl_utrosak_po_nabavnim_cijenama = New System.Windows.Forms.Label()
        Me.lbl_stat_promet_po_prodajnim_cijenama = New System.Windows.Forms.Label()
        Me.lbl_stat_profit = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_period
        '
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_period.Location = New System.Drawing.Point(5, 54)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(504, 30)
        Me.lbl_period.TabIndex = 1
        Me.lbl_period.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(5, 3)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(504, 50)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x IZVJESTAJ PROFITA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 362)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(520, 26)
        Me.lab_F_options.TabIndex = 8
        Me.lab_F_options.Text = "xxx F7 - Tisak    ESC - Zatvori"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance2
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(300, 306)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.UltraButton_Cancel.PressedAppearance = Appearance3
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 10
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Me.UltraButton_Tisak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.UltraButton_Tisak.Appearance = Appearance4
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(82, 306)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Me.UltraButton_Tisak.PressedAppearance = Appearance5
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Tisak.TabIndex = 9
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_profit
        '
        Me.lbl_profit.AutoEllipsis = True
        Me.lbl_profit.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_profit.ForeColor = System.Drawing.Color.White
        Me.lbl_profit.Location = New System.Drawing.Point(318, 246)
        Me.lbl_profit.Name = "lbl_profit"
        Me.lbl_profit.Size = New System.Drawing.Size(191, 41)
        Me.lbl_profit.TabIndex = 7
        Me.lbl_profit.Text = "x3122.234,45"
        Me.lbl_profit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_promet_po_prodajnim_cijenama
        '
        Me.lbl_promet_po_prodajnim_cijenama.AutoEllipsis = True
        Me.lbl_promet_po_prodajnim_cijenama.ForeColor = System.Drawing.Color.White
        Me.lbl_promet_po_prodajnim_cijenama.Location = New System.Drawing.Point(318, 162)
        Me.lbl_promet_po_prodajnim_cijenama.Name = "lbl_promet_po_prodajnim_cijenama"
        Me.lbl_promet_po_prodajnim_cijenama.Size = New System.Drawing.Size(191, 41)
        Me.lbl_promet_po_prodajnim_cijenama.TabIndex = 3
        Me.lbl_promet_po_prodajnim_cijenama.Text = "x3.122.234,45"
        Me.lbl_promet_po_prodajnim_cijenama.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_utrosak_po_nabavnim_cijenama
        '
        Me.lbl_stat_utrosak_po_nabavnim_cijenama.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_utrosak_po_nabavnim_cijenama.Location = New System.Drawing.Point(5, 204)
        Me.lbl_stat_utrosak_po_nabavnim_cijenama.Name = "lbl_stat_utrosak_po_nabavnim_cijenama"
        Me.lbl_stat_utrosak_po_nabavnim_cijenama.Size = New System.Drawing.Size(312, 41)
        Me.lbl_stat_utrosak_po_nabavnim_cijenama.TabIndex = 4
        Me.lbl_stat_utrosak_po_nabavnim_cijenama.Text = "x Utrošak po nabavnim cijenama:"
        Me.lbl_stat_utrosak_po_nabavnim_cijenama.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_utrosak_po_nabavnim_cijenama
        '
        Me.lbl_utrosak_po_nabavnim_cijenama.AutoEllipsis = True
        Me.lbl_utrosak_po_nabavnim_cijenama.ForeColor = System.Drawing.Color.White
        Me.lbl_utrosak_po_nabavnim_cijenama.Location = New System.Drawing.Point(318, 204)
        Me.lbl_utrosak_po_nabavnim_cijenama.Name = "lbl_utrosak_po_nabavnim_cijenama"
        Me.lbl_utrosak_po_nabavnim_cijenama.Size = New System.Drawing.Size(191, 41)
        Me.lbl_utrosak_po_nabavnim_cijenama.TabIndex = 5
        Me.lbl_utrosak_po_nabavnim_cijenama.Text = "x.322.234,45"
        Me.lbl_utrosak_po_nabavnim_cijenama.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_promet_po_prodajnim_cijenama
        '
        Me.lbl_stat_promet_po_prodajnim_cijenama.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_promet_po_prodajnim_cijenama.Location = New System.Drawing.Point(5, 162)
        Me.lbl_stat_promet_po_prodajnim_cijenama.Name = "lbl_stat_promet_po_prodajnim_cijenama"
        Me.lbl_stat_promet_po_prodajnim_cijenama.Size = New System.Drawing.Size(312, 41)
        Me.lbl_stat_promet_po_prodajnim_cijenama.TabIndex = 2
        Me.lbl_stat_promet_po_prodajnim_cijenama.Text = "x Promet po prodajnim cijenama:"
        Me.lbl_stat_promet_po_prodajnim_cijenama.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_profit
        '
        Me.lbl_stat_profit.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_profit.Location = New System.Drawing.Point(5, 246)
        Me.lbl_stat_profit.Name = "lbl_stat_profit"
        Me.lbl_stat_profit.Size = New System.Drawing.Size(312, 41)
        Me.lbl_stat_profit.TabIndex = 6
        Me.lbl_stat_profit.Text = "x Profit:"
        Me.lbl_stat_profit.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(3, 98)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(504, 59)
        Me.lbl_description.TabIndex = 11
        Me.lbl_description.Text = "x Izvještaj profita ne uzima u obzir racune cija je vrsta placanje REPREZENTACIJA." & _
    ""
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Izvj_Rest_PROFIT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(519, 388)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_stat_profit)
        Me.Controls.Add(Me.lbl_stat_promet_po_prodajnim_cijenama)
        Me.Controls.Add(Me.lbl_promet_po_prodajnim_cijenama)
        Me.Controls.Add(Me.UltraButton_Tisak)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_stat_utrosak_po_nabavnim_cijenama)
        Me.Controls.Add(Me.lbl_utrosak_po_nabavnim_cijenama)
        Me.Controls.Add(Me.lbl_profit)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.lbl_headline)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Rest_PROFIT"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Rest_PROFIT"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_profit As System.Windows.Forms.Label
    Friend WithEvents lbl_promet_po_prodajnim_cijenama As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_utrosak_po_nabavnim_cijenama As System.Windows.Forms.Label
    Friend WithEvents lbl_utrosak_po_nabavnim_cijenama As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_promet_po_prodajnim_cijenama As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_profit As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label

End Class
