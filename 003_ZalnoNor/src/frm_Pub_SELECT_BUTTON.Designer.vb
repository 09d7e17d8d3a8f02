<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_SELECT_BUTTON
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_SELECT_BUTTON))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_exit = New Infragistics.Win.Misc.UltraButton()
        Me.panel_buttons = New System.Windows.Forms.Panel()
        Me.SuspendLayout()
        '
        'btn_exit
        '
        Me.btn_exit.AcceptsFocus = False
        Me.btn_exit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_exit.Appearance = Appearance1
        Me.btn_exit.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_exit.Location = New System.Drawing.Point(9, 112)
        Me.btn_exit.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_exit.Name = "btn_exit"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_exit.PressedAppearance = Appearance2
        Me.btn_exit.Size = New System.Drawing.Size(346, 60)
        Me.btn_exit.TabIndex = 80
        Me.btn_exit.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_buttons
        '
        Me.panel_buttons.Location = New System.Drawing.Point(0, 0)
        Me.panel_buttons.Name = "panel_buttons"
        Me.panel_buttons.Size = New System.Drawing.Size(362, 100)
        Me.panel_buttons.TabIndex = 0
        '
        'frm_Pub_SELECT_BUTTON
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(362, 179)
        Me.Controls.Add(Me.panel_buttons)
        Me.Controls.Add(Me.btn_exit)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_SELECT_BUTTON"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Frm_Pub_Select_BUTTON"
        Me.ResumeLayout(False)

    End Sub 
    Friend WithEvents btn_exit As Infragistics.Win.Misc.UltraButton
    Friend WithEvents panel_buttons As System.Windows.Forms.Panel

End Class
