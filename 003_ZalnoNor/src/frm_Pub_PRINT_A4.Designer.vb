<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pub_PRINT_A4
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Pub_PRINT_A4))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.PanelReport = New System.Windows.Forms.Panel()
        Me.ReportViewerA4 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.btn_up = New Infragistics.Win.Misc.UltraButton()
        Me.btn_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_CANCEL = New Infragistics.Win.Misc.UltraButton()
        Me.PanelReport.SuspendLayout()
        Me.SuspendLayout()
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(1, 647)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(831, 26)
        Me.lab_F_options.TabIndex = 1
        Me.lab_F_options.Text = "x ENTER - Odaberi    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelReport
        '
        Me.PanelReport.Controls.Add(Me.ReportViewerA4)
        Me.PanelReport.Location = New System.Drawing.Point(0, 0)
        Me.PanelReport.Name = "PanelReport"
        Me.PanelReport.Size = New System.Drawing.Size(831, 644)
        Me.PanelReport.TabIndex = 34
        '
        'ReportViewerA4
        '
        Me.ReportViewerA4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ReportViewerA4.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewerA4.Name = "ReportViewerA4"
        Me.ReportViewerA4.Size = New System.Drawing.Size(832, 585)
        Me.ReportViewerA4.TabIndex = 0
        '
        'btn_up
        '
        Me.btn_up.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_up.Appearance = Appearance3
        Me.btn_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_up.Location = New System.Drawing.Point(12, 593)
        Me.btn_up.Name = "btn_up"
        Me.btn_up.ShowOutline = False
        Me.btn_up.Size = New System.Drawing.Size(119, 72)
        Me.btn_up.TabIndex = 2
        Me.btn_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_down
        '
        Me.btn_down.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_down.Appearance = Appearance4
        Me.btn_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.btn_down.Location = New System.Drawing.Point(145, 593)
        Me.btn_down.Name = "btn_down"
        Me.btn_down.ShowOutline = False
        Me.btn_down.Size = New System.Drawing.Size(119, 72)
        Me.btn_down.TabIndex = 3
        Me.btn_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_CANCEL
        '
        Me.UltraButton_CANCEL.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_CANCEL.Appearance = Appearance5
        Me.UltraButton_CANCEL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_CANCEL.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_CANCEL.Location = New System.Drawing.Point(669, 593)
        Me.UltraButton_CANCEL.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_CANCEL.Name = "UltraButton_CANCEL"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_CANCEL.PressedAppearance = Appearance6
        Me.UltraButton_CANCEL.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_CANCEL.TabIndex = 33
        Me.UltraButton_CANCEL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Pub_PRINT_A4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(832, 673)
        Me.Controls.Add(Me.UltraButton_CANCEL)
        Me.Controls.Add(Me.btn_down)
        Me.Controls.Add(Me.btn_up)
        Me.Controls.Add(Me.PanelReport)
        Me.Controls.Add(Me.lab_F_options)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Pub_PRINT_A4"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Pub_PRINT_A4"
        Me.PanelReport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents PanelReport As System.Windows.Forms.Panel
    Friend WithEvents btn_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_CANCEL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents ReportViewerA4 As Microsoft.Reporting.WinForms.ReportViewer
End Class
