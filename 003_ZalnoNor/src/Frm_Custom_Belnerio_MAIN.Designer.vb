<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm_Custom_Belnerio_MAIN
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
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm_Custom_Belnerio_MAIN))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_IZVJ_CIGARETE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.picbox_main = New System.Windows.Forms.PictureBox()
        Me.UltraButton_SLAD_BEZ_CIGARETA = New Infragistics.Win.Misc.UltraButton()
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_IZVJ_CIGARETE
        '
        Me.UltraButton_IZVJ_CIGARETE.AcceptsFocus = False
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.UltraButton_IZVJ_CIGARETE.Appearance = Appearance8
        Me.UltraButton_IZVJ_CIGARETE.Font = New System.Drawing.Font("Tahoma", 13.25!)
        Me.UltraButton_IZVJ_CIGARETE.Location = New System.Drawing.Point(174, 326)
        Me.UltraButton_IZVJ_CIGARETE.Name = "UltraButton_IZVJ_CIGARETE"
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IZVJ_CIGARETE.PressedAppearance = Appearance9
        Me.UltraButton_IZVJ_CIGARETE.Size = New System.Drawing.Size(160, 72)
        Me.UltraButton_IZVJ_CIGARETE.TabIndex = 1
        Me.UltraButton_IZVJ_CIGARETE.Text = "IZVJEŠTAJ ZA CIGARETE"
        Me.UltraButton_IZVJ_CIGARETE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_FIN_IZVJ_BEZ_CIGARETA
        '
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA.Appearance = Appearance14
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA.Font = New System.Drawing.Font("Tahoma", 13.25!)
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA.Location = New System.Drawing.Point(8, 326)
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA.Name = "UltraButton_FIN_IZVJ_BEZ_CIGARETA"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA.PressedAppearance = Appearance15
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA.Size = New System.Drawing.Size(160, 72)
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA.TabIndex = 0
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA.Text = "FINANCIJSKI IZVJEŠTAJ PO PLAĆANJIMA BEZ CIGARETA"
        Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.ForeColor = System.Drawing.Color.White
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance20
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(506, 326)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance21
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(136, 72)
        Me.UltraButton_Cancel.TabIndex = 2
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'picbox_main
        '
        Me.picbox_main.Image = CType(resources.GetObject("picbox_main.Image"), System.Drawing.Image)
        Me.picbox_main.Location = New System.Drawing.Point(0, 0)
        Me.picbox_main.Name = "picbox_main"
        Me.picbox_main.Size = New System.Drawing.Size(650, 320)
        Me.picbox_main.TabIndex = 26
        Me.picbox_main.TabStop = False
        '
        'UltraButton_SLAD_BEZ_CIGARETA
        '
        Me.UltraButton_SLAD_BEZ_CIGARETA.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.UltraButton_SLAD_BEZ_CIGARETA.Appearance = Appearance4
        Me.UltraButton_SLAD_BEZ_CIGARETA.Font = New System.Drawing.Font("Tahoma", 13.25!)
        Me.UltraButton_SLAD_BEZ_CIGARETA.Location = New System.Drawing.Point(340, 326)
        Me.UltraButton_SLAD_BEZ_CIGARETA.Name = "UltraButton_SLAD_BEZ_CIGARETA"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SLAD_BEZ_CIGARETA.PressedAppearance = Appearance5
        Me.UltraButton_SLAD_BEZ_CIGARETA.Size = New System.Drawing.Size(160, 72)
        Me.UltraButton_SLAD_BEZ_CIGARETA.TabIndex = 27
        Me.UltraButton_SLAD_BEZ_CIGARETA.Text = "STANJE SKLADIŠTA BEZ CIGARETA"
        Me.UltraButton_SLAD_BEZ_CIGARETA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Frm_Custom_Belnerio_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(648, 406)
        Me.Controls.Add(Me.UltraButton_SLAD_BEZ_CIGARETA)
        Me.Controls.Add(Me.UltraButton_IZVJ_CIGARETE)
        Me.Controls.Add(Me.UltraButton_FIN_IZVJ_BEZ_CIGARETA)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.picbox_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm_Custom_Belnerio_MAIN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "INTERNATIONAL BELNERIO"
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_IZVJ_CIGARETE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_FIN_IZVJ_BEZ_CIGARETA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents picbox_main As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_SLAD_BEZ_CIGARETA As Infragistics.Win.Misc.UltraButton

End Class
