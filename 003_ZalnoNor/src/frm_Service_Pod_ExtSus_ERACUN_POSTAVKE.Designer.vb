<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_ExtSus_ERACUN_POSTAVKE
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
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_ExtSus_ERACUN_POSTAVKE))
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Posluzitelj = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.lbl_default_provider = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance2.FontData.BoldAsString = "True"
        appearance2.ForeColor = System.Drawing.Color.White
        appearance2.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        appearance2.ImageHAlign = Infragistics.Win.HAlign.Left
        appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = appearance2
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(248, 258)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = appearance3
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(184, 72)
        Me.UltraButton_Cancel.TabIndex = 5
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Posluzitelj
        '
        Me.UltraButton_Posluzitelj.AcceptsFocus = False
        appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Posluzitelj.Appearance = appearance4
        Me.UltraButton_Posluzitelj.Location = New System.Drawing.Point(56, 258)
        Me.UltraButton_Posluzitelj.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UltraButton_Posluzitelj.Name = "UltraButton_Posluzitelj"
        appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Posluzitelj.PressedAppearance = appearance5
        Me.UltraButton_Posluzitelj.Size = New System.Drawing.Size(184, 72)
        Me.UltraButton_Posluzitelj.TabIndex = 4
        Me.UltraButton_Posluzitelj.Text = "xPosluzitelj"
        Me.UltraButton_Posluzitelj.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options
        '
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 312)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(439, 26)
        Me.lbl_F_options.TabIndex = 6
        Me.lbl_F_options.Text = "x F6 - Definicija lozinke    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_default_provider
        '
        Me.lbl_default_provider.AutoEllipsis = True
        Me.lbl_default_provider.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_default_provider.ForeColor = System.Drawing.Color.White
        Me.lbl_default_provider.Location = New System.Drawing.Point(10, 207)
        Me.lbl_default_provider.Name = "lbl_default_provider"
        Me.lbl_default_provider.Size = New System.Drawing.Size(427, 40)
        Me.lbl_default_provider.TabIndex = 3
        Me.lbl_default_provider.Text = "x Default provider"
        Me.lbl_default_provider.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(9, 166)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(428, 40)
        Me.lbl_stat1.TabIndex = 2
        Me.lbl_stat1.Text = "x Posluzitelj:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(7, 57)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(432, 108)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x Prije slanja Eracuna potrebno je definirati posluzitelja. Prilikom slanja ERacu" & _
    "na (iz liste svih racuna), BluePOS se automatski spaja na odabranog poslužitelja" & _
    " i salje Eracun."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.AutoEllipsis = True
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.White
        Me.lbl_headline.Location = New System.Drawing.Point(7, 4)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(432, 51)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x ERACUN POSLUZITELJ"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Service_Pod_ExtSus_ERACUN_POSTAVKE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(440, 338)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_Posluzitelj)
        Me.Controls.Add(Me.lbl_F_options)
        Me.Controls.Add(Me.lbl_default_provider)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.lbl_description)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_ExtSus_ERACUN_POSTAVKE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_ExtSus_ERACUN_POSTAVKE"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Posluzitelj As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options As Label
    Friend WithEvents lbl_default_provider As Label
    Friend WithEvents lbl_stat1 As Label
    Friend WithEvents lbl_description As Label
    Friend WithEvents lbl_headline As Label
End Class
