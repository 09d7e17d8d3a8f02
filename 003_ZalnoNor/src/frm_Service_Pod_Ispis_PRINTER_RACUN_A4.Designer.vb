<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_Ispis_PRINTER_RACUN_A4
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Ispis_PRINTER_RACUN_A4))
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.PictureBox_Print = New System.Windows.Forms.PictureBox()
        Me.lbl_stat_10 = New System.Windows.Forms.Label()
        Me.lbl_naziv_printera = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_SelectPrinter = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(2, 2)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(383, 128)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x POS tiskac description goes here"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PictureBox_Print
        '
        Me.PictureBox_Print.Image = CType(resources.GetObject("PictureBox_Print.Image"), System.Drawing.Image)
        Me.PictureBox_Print.Location = New System.Drawing.Point(391, 2)
        Me.PictureBox_Print.Name = "PictureBox_Print"
        Me.PictureBox_Print.Size = New System.Drawing.Size(138, 128)
        Me.PictureBox_Print.TabIndex = 7
        Me.PictureBox_Print.TabStop = False
        '
        'lbl_stat_10
        '
        Me.lbl_stat_10.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_10.Location = New System.Drawing.Point(2, 143)
        Me.lbl_stat_10.Name = "lbl_stat_10"
        Me.lbl_stat_10.Size = New System.Drawing.Size(160, 31)
        Me.lbl_stat_10.TabIndex = 1
        Me.lbl_stat_10.Text = "x Naziv printera:"
        Me.lbl_stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_naziv_printera
        '
        Me.lbl_naziv_printera.AutoEllipsis = True
        Me.lbl_naziv_printera.ForeColor = System.Drawing.Color.White
        Me.lbl_naziv_printera.Location = New System.Drawing.Point(163, 143)
        Me.lbl_naziv_printera.Name = "lbl_naziv_printera"
        Me.lbl_naziv_printera.Size = New System.Drawing.Size(364, 31)
        Me.lbl_naziv_printera.TabIndex = 2
        Me.lbl_naziv_printera.Text = "xBixolon Samsung"
        Me.lbl_naziv_printera.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance17
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(313, 232)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance18
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 5
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_SelectPrinter
        '
        Me.UltraButton_SelectPrinter.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SelectPrinter.Appearance = Appearance19
        Me.UltraButton_SelectPrinter.Location = New System.Drawing.Point(95, 232)
        Me.UltraButton_SelectPrinter.Name = "UltraButton_SelectPrinter"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_SelectPrinter.PressedAppearance = Appearance20
        Me.UltraButton_SelectPrinter.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_SelectPrinter.TabIndex = 4
        Me.UltraButton_SelectPrinter.Text = "x Odaberi Printer"
        Me.UltraButton_SelectPrinter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(1, 287)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(531, 26)
        Me.lab_F_options.TabIndex = 3
        Me.lab_F_options.Text = "x F7 - Tisak    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Service_Pod_Ispis_PRINTER_RACUN_A4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(533, 314)
        Me.Controls.Add(Me.UltraButton_SelectPrinter)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_naziv_printera)
        Me.Controls.Add(Me.lbl_stat_10)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.PictureBox_Print)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_Ispis_PRINTER_RACUN_A4"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Ispis_PRINTER_RACUN_A4"
        CType(Me.PictureBox_Print, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Print As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_stat_10 As System.Windows.Forms.Label
    Friend WithEvents lbl_naziv_printera As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_SelectPrinter As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
End Class
