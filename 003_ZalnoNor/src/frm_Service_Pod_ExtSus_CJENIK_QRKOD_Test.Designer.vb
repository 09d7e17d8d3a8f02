<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_ExtSus_CJENIK_QRKOD_Test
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_ExtSus_CJENIK_QRKOD_Test))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_description_1 = New System.Windows.Forms.Label()
        Me.lbl_description_2 = New System.Windows.Forms.Label()
        Me.picbox_main = New System.Windows.Forms.PictureBox()
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance1
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(175, 450)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance2
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(176, 72)
        Me.UltraButton_Cancel.TabIndex = 4
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options
        '
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 502)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(358, 26)
        Me.lbl_F_options.TabIndex = 3
        Me.lbl_F_options.Text = "x ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(2, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(353, 96)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x QR KOD ZA ONLINE CJENIK"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description_1
        '
        Me.lbl_description_1.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_description_1.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description_1.Location = New System.Drawing.Point(2, 99)
        Me.lbl_description_1.Name = "lbl_description_1"
        Me.lbl_description_1.Size = New System.Drawing.Size(353, 39)
        Me.lbl_description_1.TabIndex = 1
        Me.lbl_description_1.Tag = ""
        Me.lbl_description_1.Text = "Test QR Kod online cjenika uspjesan."
        Me.lbl_description_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description_2
        '
        Me.lbl_description_2.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_description_2.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description_2.Location = New System.Drawing.Point(2, 139)
        Me.lbl_description_2.Name = "lbl_description_2"
        Me.lbl_description_2.Size = New System.Drawing.Size(353, 83)
        Me.lbl_description_2.TabIndex = 2
        Me.lbl_description_2.Tag = ""
        Me.lbl_description_2.Text = "Za ucitavanje online cjenika skenirajte prikazani QR kod na vasem pametnom telefo" & _
    "nu."
        Me.lbl_description_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picbox_main
        '
        Me.picbox_main.Location = New System.Drawing.Point(84, 235)
        Me.picbox_main.Name = "picbox_main"
        Me.picbox_main.Size = New System.Drawing.Size(190, 190)
        Me.picbox_main.TabIndex = 17
        Me.picbox_main.TabStop = False
        '
        'frm_Service_Pod_ExtSus_CJENIK_QRKOD_Test
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(359, 529)
        Me.Controls.Add(Me.picbox_main)
        Me.Controls.Add(Me.lbl_description_2)
        Me.Controls.Add(Me.lbl_description_1)
        Me.Controls.Add(Me.lbl_main)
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
        Me.Name = "frm_Service_Pod_ExtSus_CJENIK_QRKOD_Test"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_ExtSus_CJENIK_QRKOD_Test"
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_description_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_description_2 As System.Windows.Forms.Label
    Friend WithEvents picbox_main As System.Windows.Forms.PictureBox
End Class
