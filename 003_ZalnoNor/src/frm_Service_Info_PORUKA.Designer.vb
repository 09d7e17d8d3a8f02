<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Info_PORUKA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Info_PORUKA))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.picbox_phone = New System.Windows.Forms.PictureBox()
        Me.lbl_message = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_vrijeme = New System.Windows.Forms.Label()
        CType(Me.picbox_phone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 658)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(447, 26)
        Me.lab_F_options.TabIndex = 4
        Me.lab_F_options.Text = "xxx ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(2, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(442, 34)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x PRIMLJENA PORUKA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picbox_phone
        '
        Me.picbox_phone.Image = CType(resources.GetObject("picbox_phone.Image"), System.Drawing.Image)
        Me.picbox_phone.Location = New System.Drawing.Point(55, 62)
        Me.picbox_phone.Name = "picbox_phone"
        Me.picbox_phone.Size = New System.Drawing.Size(330, 540)
        Me.picbox_phone.TabIndex = 13
        Me.picbox_phone.TabStop = False
        '
        'lbl_message
        '
        Appearance3.BackColor = System.Drawing.Color.Black
        Appearance3.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance3.TextVAlignAsString = "Middle"
        Me.lbl_message.Appearance = Appearance3
        Me.lbl_message.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.lbl_message.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.lbl_message.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_message.Location = New System.Drawing.Point(75, 108)
        Me.lbl_message.Name = "lbl_message"
        Me.lbl_message.Size = New System.Drawing.Size(289, 444)
        Me.lbl_message.TabIndex = 3
        Me.lbl_message.Text = "Messsage from Android user goes goes here"
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        Appearance6.Image = resources.GetObject("Appearance6.Image")
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance6
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(7, 607)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance4
        Me.UltraButton_OK.Size = New System.Drawing.Size(433, 72)
        Me.UltraButton_OK.TabIndex = 5
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(54, 38)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(156, 21)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "x Vrijeme poruke:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_vrijeme
        '
        Me.lbl_vrijeme.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_vrijeme.ForeColor = System.Drawing.Color.White
        Me.lbl_vrijeme.Location = New System.Drawing.Point(212, 38)
        Me.lbl_vrijeme.Name = "lbl_vrijeme"
        Me.lbl_vrijeme.Size = New System.Drawing.Size(170, 21)
        Me.lbl_vrijeme.TabIndex = 2
        Me.lbl_vrijeme.Text = "x 12.12.2014 23:45"
        Me.lbl_vrijeme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Service_Info_PORUKA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(446, 685)
        Me.Controls.Add(Me.lbl_vrijeme)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_message)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.picbox_phone)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Info_PORUKA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Info_PORUKA"
        CType(Me.picbox_phone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Private WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents picbox_phone As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_message As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Private WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Private WithEvents lbl_vrijeme As System.Windows.Forms.Label
End Class
