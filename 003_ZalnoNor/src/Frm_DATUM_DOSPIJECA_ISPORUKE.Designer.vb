<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm_DATUM_DOSPIJECA_ISPORUKE
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_DATUM_DOSPIJECA_ISPORUKE))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_NADNEVAK_DOSPIJECA = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_NADNEVAK_ISPORUKE = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_nadnevak_dospijeca = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_nadnevak_isporuke = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance5
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(385, 194)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_Cancel.TabIndex = 64
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance3
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(259, 194)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance4
        Me.UltraButton_OK.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_OK.TabIndex = 63
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_NADNEVAK_DOSPIJECA
        '
        Me.UltraButton_NADNEVAK_DOSPIJECA.AcceptsFocus = False
        Me.UltraButton_NADNEVAK_DOSPIJECA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_NADNEVAK_DOSPIJECA.Appearance = Appearance1
        Me.UltraButton_NADNEVAK_DOSPIJECA.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.UltraButton_NADNEVAK_DOSPIJECA.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_NADNEVAK_DOSPIJECA.Location = New System.Drawing.Point(133, 194)
        Me.UltraButton_NADNEVAK_DOSPIJECA.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_NADNEVAK_DOSPIJECA.Name = "UltraButton_NADNEVAK_DOSPIJECA"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_NADNEVAK_DOSPIJECA.PressedAppearance = Appearance2
        Me.UltraButton_NADNEVAK_DOSPIJECA.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_NADNEVAK_DOSPIJECA.TabIndex = 73
        Me.UltraButton_NADNEVAK_DOSPIJECA.Text = "x Definicija nadnevka dospijeca"
        Me.UltraButton_NADNEVAK_DOSPIJECA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_NADNEVAK_ISPORUKE
        '
        Me.UltraButton_NADNEVAK_ISPORUKE.AcceptsFocus = False
        Me.UltraButton_NADNEVAK_ISPORUKE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_NADNEVAK_ISPORUKE.Appearance = Appearance7
        Me.UltraButton_NADNEVAK_ISPORUKE.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.UltraButton_NADNEVAK_ISPORUKE.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_NADNEVAK_ISPORUKE.Location = New System.Drawing.Point(7, 194)
        Me.UltraButton_NADNEVAK_ISPORUKE.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_NADNEVAK_ISPORUKE.Name = "UltraButton_NADNEVAK_ISPORUKE"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_NADNEVAK_ISPORUKE.PressedAppearance = Appearance8
        Me.UltraButton_NADNEVAK_ISPORUKE.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_NADNEVAK_ISPORUKE.TabIndex = 72
        Me.UltraButton_NADNEVAK_ISPORUKE.Text = "x Definicija nadnevka isporuke"
        Me.UltraButton_NADNEVAK_ISPORUKE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_nadnevak_dospijeca
        '
        Me.lbl_nadnevak_dospijeca.AutoEllipsis = True
        Me.lbl_nadnevak_dospijeca.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nadnevak_dospijeca.Location = New System.Drawing.Point(259, 123)
        Me.lbl_nadnevak_dospijeca.Name = "lbl_nadnevak_dospijeca"
        Me.lbl_nadnevak_dospijeca.Size = New System.Drawing.Size(217, 36)
        Me.lbl_nadnevak_dospijeca.TabIndex = 69
        Me.lbl_nadnevak_dospijeca.Text = "x 12.12.2026"
        Me.lbl_nadnevak_dospijeca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(65, 123)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(193, 36)
        Me.lbl_stat_2.TabIndex = 68
        Me.lbl_stat_2.Text = "xNadnevak dospijeca:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nadnevak_isporuke
        '
        Me.lbl_nadnevak_isporuke.AutoEllipsis = True
        Me.lbl_nadnevak_isporuke.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nadnevak_isporuke.Location = New System.Drawing.Point(259, 82)
        Me.lbl_nadnevak_isporuke.Name = "lbl_nadnevak_isporuke"
        Me.lbl_nadnevak_isporuke.Size = New System.Drawing.Size(217, 36)
        Me.lbl_nadnevak_isporuke.TabIndex = 67
        Me.lbl_nadnevak_isporuke.Text = "x 12.12.2026"
        Me.lbl_nadnevak_isporuke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(65, 82)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(193, 36)
        Me.lbl_stat_1.TabIndex = 66
        Me.lbl_stat_1.Text = "xNadnevak isporuke:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_headline.Location = New System.Drawing.Point(8, 4)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(495, 73)
        Me.lbl_headline.TabIndex = 65
        Me.lbl_headline.Text = "x NADNEVCI RAČUNA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 222)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(510, 26)
        Me.lab_F_options_1.TabIndex = 71
        Me.lab_F_options_1.Text = "x  ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 248)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(510, 26)
        Me.lab_F_options_2.TabIndex = 70
        Me.lab_F_options_2.Text = "x  ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Frm_DATUM_DOSPIJECA_ISPORUKE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Olive
        Me.ClientSize = New System.Drawing.Size(511, 278)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_NADNEVAK_DOSPIJECA)
        Me.Controls.Add(Me.UltraButton_NADNEVAK_ISPORUKE)
        Me.Controls.Add(Me.lbl_nadnevak_dospijeca)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_nadnevak_isporuke)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_DATUM_DOSPIJECA_ISPORUKE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_DATUM_DOSPIJECA_ISPORUKE"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_NADNEVAK_DOSPIJECA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_NADNEVAK_ISPORUKE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_nadnevak_dospijeca As Label
    Friend WithEvents lbl_stat_2 As Label
    Friend WithEvents lbl_nadnevak_isporuke As Label
    Friend WithEvents lbl_stat_1 As Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
End Class
