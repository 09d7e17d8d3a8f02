<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Input_DA_NE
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Input_DA_NE))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_NE = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DA = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_message = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'UltraButton_NE
        '
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_NE.Appearance = Appearance1
        Me.UltraButton_NE.Location = New System.Drawing.Point(228, 87)
        Me.UltraButton_NE.Name = "UltraButton_NE"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_NE.PressedAppearance = Appearance2
        Me.UltraButton_NE.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_NE.TabIndex = 2
        Me.UltraButton_NE.Text = "x NE"
        Me.UltraButton_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DA
        '
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DA.Appearance = Appearance3
        Me.UltraButton_DA.Location = New System.Drawing.Point(27, 87)
        Me.UltraButton_DA.Name = "UltraButton_DA"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DA.PressedAppearance = Appearance4
        Me.UltraButton_DA.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_DA.TabIndex = 1
        Me.UltraButton_DA.Text = "x DA"
        Me.UltraButton_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_message
        '
        Me.lbl_message.AutoEllipsis = True
        Me.lbl_message.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_message.Location = New System.Drawing.Point(3, 3)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(402, 79)
        Me.lbl_message.TabIndex = 0
        Me.lbl_message.Text = "Info text goes here"
        Me.lbl_message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance5
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(0, 176)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(405, 37)
        Me.UltraButton_Cancel.TabIndex = 3
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Input_DA_NE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(406, 214)
        Me.Controls.Add(Me.UltraButton_NE)
        Me.Controls.Add(Me.UltraButton_DA)
        Me.Controls.Add(Me.lbl_message)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Input_DA_NE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Input_DA_NE"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_message As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
End Class
