<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Info_AZURIRANJE_Main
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Info_AZURIRANJE_Main))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_stat_3 = New System.Windows.Forms.Label
        Me.lbl_available_version = New System.Windows.Forms.Label
        Me.lbl_program_version = New System.Windows.Forms.Label
        Me.lbl_stat_2 = New System.Windows.Forms.Label
        Me.lbl_stat_1 = New System.Windows.Forms.Label
        Me.txt_old_versions = New System.Windows.Forms.TextBox
        Me.lbl_stat_4 = New System.Windows.Forms.Label
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.txt_new_version = New System.Windows.Forms.TextBox
        Me.lab_F_options = New System.Windows.Forms.Label
        Me.lbl_headline = New System.Windows.Forms.Label
        Me.UltraButton_Preuzimanje = New Infragistics.Win.Misc.UltraButton
        Me.SuspendLayout()
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(1, 66)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(693, 26)
        Me.lbl_stat_3.TabIndex = 5
        Me.lbl_stat_3.Text = "X AKTUALNA VERZIJA"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_available_version
        '
        Me.lbl_available_version.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_available_version.ForeColor = System.Drawing.Color.White
        Me.lbl_available_version.Location = New System.Drawing.Point(498, 37)
        Me.lbl_available_version.Name = "lbl_available_version"
        Me.lbl_available_version.Size = New System.Drawing.Size(100, 24)
        Me.lbl_available_version.TabIndex = 4
        Me.lbl_available_version.Text = "X 12.0.0."
        Me.lbl_available_version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_program_version
        '
        Me.lbl_program_version.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_program_version.ForeColor = System.Drawing.Color.White
        Me.lbl_program_version.Location = New System.Drawing.Point(179, 37)
        Me.lbl_program_version.Name = "lbl_program_version"
        Me.lbl_program_version.Size = New System.Drawing.Size(100, 24)
        Me.lbl_program_version.TabIndex = 2
        Me.lbl_program_version.Text = "X 12.0.0."
        Me.lbl_program_version.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(333, 37)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(164, 24)
        Me.lbl_stat_2.TabIndex = 3
        Me.lbl_stat_2.Text = "X Dostupna verzija:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 11.0!)
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(12, 37)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(166, 24)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "X Blue POS Verzija:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_old_versions
        '
        Me.txt_old_versions.BackColor = System.Drawing.Color.Black
        Me.txt_old_versions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_old_versions.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_old_versions.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txt_old_versions.Location = New System.Drawing.Point(0, 345)
        Me.txt_old_versions.Multiline = True
        Me.txt_old_versions.Name = "txt_old_versions"
        Me.txt_old_versions.ReadOnly = True
        Me.txt_old_versions.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_old_versions.Size = New System.Drawing.Size(693, 219)
        Me.txt_old_versions.TabIndex = 8
        Me.txt_old_versions.Text = "Text goes here"
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(1, 318)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(693, 26)
        Me.lbl_stat_4.TabIndex = 7
        Me.lbl_stat_4.Text = "X PREDHODNE VERZIJE"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance43.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance1
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(476, 572)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance2
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 11
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_new_version
        '
        Me.txt_new_version.BackColor = System.Drawing.Color.Black
        Me.txt_new_version.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txt_new_version.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_new_version.ForeColor = System.Drawing.Color.DeepSkyBlue
        Me.txt_new_version.Location = New System.Drawing.Point(0, 93)
        Me.txt_new_version.Multiline = True
        Me.txt_new_version.Name = "txt_new_version"
        Me.txt_new_version.ReadOnly = True
        Me.txt_new_version.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txt_new_version.Size = New System.Drawing.Size(693, 220)
        Me.txt_new_version.TabIndex = 6
        Me.txt_new_version.Text = "Text goes here"
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 626)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(693, 26)
        Me.lab_F_options.TabIndex = 9
        Me.lab_F_options.Text = "X ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(3, 2)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(687, 34)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "X VERZIJA BLUE POS-A JE AŽURIRANA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Preuzimanje
        '
        Me.UltraButton_Preuzimanje.AcceptsFocus = False
        Me.UltraButton_Preuzimanje.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Preuzimanje.Appearance = Appearance3
        Me.UltraButton_Preuzimanje.Location = New System.Drawing.Point(258, 572)
        Me.UltraButton_Preuzimanje.Name = "UltraButton_Preuzimanje"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Preuzimanje.PressedAppearance = Appearance4
        Me.UltraButton_Preuzimanje.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Preuzimanje.TabIndex = 10
        Me.UltraButton_Preuzimanje.Text = "x Preuzimanje"
        Me.UltraButton_Preuzimanje.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Service_Info_AZURIRANJE_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(694, 652)
        Me.Controls.Add(Me.UltraButton_Preuzimanje)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_available_version)
        Me.Controls.Add(Me.lbl_program_version)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.txt_old_versions)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.txt_new_version)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_headline)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Info_AZURIRANJE_Main"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Info_AZURIRANJE_Main"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_available_version As System.Windows.Forms.Label
    Friend WithEvents lbl_program_version As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents txt_old_versions As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_new_version As System.Windows.Forms.TextBox
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Preuzimanje As Infragistics.Win.Misc.UltraButton
End Class
