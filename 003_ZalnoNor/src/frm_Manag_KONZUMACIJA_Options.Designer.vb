<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Manag_KONZUMACIJA_Options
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Manag_KONZUMACIJA_Options))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Naplata_Konzumacija = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Lista_Konzumacija = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Zakljucak_Konzumacije = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'UltraButton_Naplata_Konzumacija
        '
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Naplata_Konzumacija.Appearance = Appearance1
        Me.UltraButton_Naplata_Konzumacija.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Naplata_Konzumacija.Location = New System.Drawing.Point(10, 197)
        Me.UltraButton_Naplata_Konzumacija.Name = "UltraButton_Naplata_Konzumacija"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Naplata_Konzumacija.PressedAppearance = Appearance2
        Me.UltraButton_Naplata_Konzumacija.Size = New System.Drawing.Size(397, 104)
        Me.UltraButton_Naplata_Konzumacija.TabIndex = 2
        Me.UltraButton_Naplata_Konzumacija.Text = "x Naplata konzumacija"
        Me.UltraButton_Naplata_Konzumacija.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Lista_Konzumacija
        '
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Lista_Konzumacija.Appearance = Appearance3
        Me.UltraButton_Lista_Konzumacija.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Lista_Konzumacija.Location = New System.Drawing.Point(10, 87)
        Me.UltraButton_Lista_Konzumacija.Name = "UltraButton_Lista_Konzumacija"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Lista_Konzumacija.PressedAppearance = Appearance4
        Me.UltraButton_Lista_Konzumacija.Size = New System.Drawing.Size(397, 104)
        Me.UltraButton_Lista_Konzumacija.TabIndex = 1
        Me.UltraButton_Lista_Konzumacija.Text = "x Lista konzumacija"
        Me.UltraButton_Lista_Konzumacija.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_description
        '
        Me.lbl_description.AutoEllipsis = True
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.Location = New System.Drawing.Point(5, 5)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(402, 78)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x Odaberite opciju za konzumacije"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(10, 417)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(397, 104)
        Me.UltraButton_Cancel.TabIndex = 4
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Zakljucak_Konzumacije
        '
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Zakljucak_Konzumacije.Appearance = Appearance7
        Me.UltraButton_Zakljucak_Konzumacije.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Zakljucak_Konzumacije.Location = New System.Drawing.Point(10, 307)
        Me.UltraButton_Zakljucak_Konzumacije.Name = "UltraButton_Zakljucak_Konzumacije"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Zakljucak_Konzumacije.PressedAppearance = Appearance8
        Me.UltraButton_Zakljucak_Konzumacije.Size = New System.Drawing.Size(397, 104)
        Me.UltraButton_Zakljucak_Konzumacije.TabIndex = 3
        Me.UltraButton_Zakljucak_Konzumacije.Text = "x Zakljucak konzumacije"
        Me.UltraButton_Zakljucak_Konzumacije.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Manag_KONZUMACIJA_Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(417, 530)
        Me.Controls.Add(Me.UltraButton_Zakljucak_Konzumacije)
        Me.Controls.Add(Me.UltraButton_Naplata_Konzumacija)
        Me.Controls.Add(Me.UltraButton_Lista_Konzumacija)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Manag_KONZUMACIJA_Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Manag_KONZUMACIJA_Options"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Naplata_Konzumacija As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Lista_Konzumacija As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Zakljucak_Konzumacije As Infragistics.Win.Misc.UltraButton
End Class
