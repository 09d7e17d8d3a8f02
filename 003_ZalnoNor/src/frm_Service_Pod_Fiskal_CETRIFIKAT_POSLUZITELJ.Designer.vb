<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_Fiskal_CETRIFIKAT_POSLUZITELJ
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Fiskal_CETRIFIKAT_POSLUZITELJ))
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_status = New System.Windows.Forms.Label()
        Me.lbl_stat_cert_info = New System.Windows.Forms.Label()
        Me.UltraButton_Instaliraj_Certifikat = New Infragistics.Win.Misc.UltraButton()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_status
        '
        Me.lbl_status.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_status.ForeColor = System.Drawing.Color.White
        Me.lbl_status.Location = New System.Drawing.Point(240, 274)
        Me.lbl_status.Name = "lbl_status"
        Me.lbl_status.Size = New System.Drawing.Size(270, 31)
        Me.lbl_status.TabIndex = 3
        Me.lbl_status.Text = "xNIJE INSTALIRAN"
        Me.lbl_status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_cert_info
        '
        Me.lbl_stat_cert_info.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_cert_info.Location = New System.Drawing.Point(6, 274)
        Me.lbl_stat_cert_info.Name = "lbl_stat_cert_info"
        Me.lbl_stat_cert_info.Size = New System.Drawing.Size(233, 31)
        Me.lbl_stat_cert_info.TabIndex = 2
        Me.lbl_stat_cert_info.Text = "xcis.porezna-uprava.hr:"
        Me.lbl_stat_cert_info.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Instaliraj_Certifikat
        '
        Me.UltraButton_Instaliraj_Certifikat.AcceptsFocus = False
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Instaliraj_Certifikat.Appearance = Appearance2
        Me.UltraButton_Instaliraj_Certifikat.Location = New System.Drawing.Point(79, 320)
        Me.UltraButton_Instaliraj_Certifikat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UltraButton_Instaliraj_Certifikat.Name = "UltraButton_Instaliraj_Certifikat"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Instaliraj_Certifikat.PressedAppearance = Appearance5
        Me.UltraButton_Instaliraj_Certifikat.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Instaliraj_Certifikat.TabIndex = 5
        Me.UltraButton_Instaliraj_Certifikat.Text = "xInstaliraj certifikat"
        Me.UltraButton_Instaliraj_Certifikat.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(382, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox1.TabIndex = 272
        Me.PictureBox1.TabStop = False
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(6, 4)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(375, 128)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x POSLUZITELJSKI CERTIFIKAT"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(6, 136)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(504, 130)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = resources.GetString("lbl_description.Text")
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.Image = CType(resources.GetObject("Appearance14.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance14
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(297, 320)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance15
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 6
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 373)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(514, 26)
        Me.lbl_F_options.TabIndex = 4
        Me.lbl_F_options.Text = "x ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Service_Pod_Fiskal_CETRIFIKAT_POSLUZITELJ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(514, 399)
        Me.Controls.Add(Me.lbl_status)
        Me.Controls.Add(Me.lbl_stat_cert_info)
        Me.Controls.Add(Me.UltraButton_Instaliraj_Certifikat)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_Fiskal_CETRIFIKAT_POSLUZITELJ"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Fiskal_CETRIFIKAT_POSLUZITELJ"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_status As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_cert_info As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Instaliraj_Certifikat As Infragistics.Win.Misc.UltraButton
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
End Class
