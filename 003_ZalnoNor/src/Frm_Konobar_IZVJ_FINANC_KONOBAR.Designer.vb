<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_IZVJ_FINANC_KONOBAR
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_IZVJ_FINANC_KONOBAR))
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_Stat_1 = New System.Windows.Forms.Label()
        Me.lbl_kon_name = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_Stat_2 = New System.Windows.Forms.Label()
        Me.lbl_Iznos = New System.Windows.Forms.Label()
        Me.picbox = New System.Windows.Forms.PictureBox()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Print = New Infragistics.Win.Misc.UltraButton()
        Me.rtxt = New System.Windows.Forms.RichTextBox()
        Me.UltraButton_Minus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Plus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_Stat_3 = New System.Windows.Forms.Label()
        Me.lbl_time = New System.Windows.Forms.Label()
        Me.lbl_Stat_4 = New System.Windows.Forms.Label()
        Me.lbl_Polog = New System.Windows.Forms.Label()
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(2, 624)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(783, 26)
        Me.lab_F_options.TabIndex = 10
        Me.lab_F_options.Text = "x ENTER - Odaberi    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat_1
        '
        Me.lbl_Stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_1.Location = New System.Drawing.Point(7, 287)
        Me.lbl_Stat_1.Name = "lbl_Stat_1"
        Me.lbl_Stat_1.Size = New System.Drawing.Size(289, 24)
        Me.lbl_Stat_1.TabIndex = 3
        Me.lbl_Stat_1.Text = "x Naziv konobara:"
        Me.lbl_Stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kon_name
        '
        Me.lbl_kon_name.AutoEllipsis = True
        Me.lbl_kon_name.Location = New System.Drawing.Point(7, 312)
        Me.lbl_kon_name.Name = "lbl_kon_name"
        Me.lbl_kon_name.Size = New System.Drawing.Size(289, 24)
        Me.lbl_kon_name.TabIndex = 4
        Me.lbl_kon_name.Text = "xCode is here"
        Me.lbl_kon_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(6, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(769, 50)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x FINANCIJSKI IZVJESTAJ KONOBARA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat_2
        '
        Me.lbl_Stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_2.Location = New System.Drawing.Point(7, 387)
        Me.lbl_Stat_2.Name = "lbl_Stat_2"
        Me.lbl_Stat_2.Size = New System.Drawing.Size(289, 24)
        Me.lbl_Stat_2.TabIndex = 5
        Me.lbl_Stat_2.Text = "x Ostvareni promet:"
        Me.lbl_Stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Iznos
        '
        Me.lbl_Iznos.AutoEllipsis = True
        Me.lbl_Iznos.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Iznos.Location = New System.Drawing.Point(7, 412)
        Me.lbl_Iznos.Name = "lbl_Iznos"
        Me.lbl_Iznos.Size = New System.Drawing.Size(289, 48)
        Me.lbl_Iznos.TabIndex = 6
        Me.lbl_Iznos.Text = "x 123.456,56"
        Me.lbl_Iznos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picbox
        '
        Me.picbox.Image = CType(resources.GetObject("picbox.Image"), System.Drawing.Image)
        Me.picbox.Location = New System.Drawing.Point(46, 53)
        Me.picbox.Name = "picbox"
        Me.picbox.Size = New System.Drawing.Size(212, 207)
        Me.picbox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox.TabIndex = 265
        Me.picbox.TabStop = False
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(655, 574)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance2
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(122, 72)
        Me.UltraButton_Cancel.TabIndex = 16
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Print
        '
        Me.UltraButton_Print.AcceptsFocus = False
        Me.UltraButton_Print.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Print.Appearance = Appearance11
        Me.UltraButton_Print.Location = New System.Drawing.Point(526, 574)
        Me.UltraButton_Print.Name = "UltraButton_Print"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Print.PressedAppearance = Appearance4
        Me.UltraButton_Print.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_Print.TabIndex = 15
        Me.UltraButton_Print.Text = "x Ispis"
        Me.UltraButton_Print.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'rtxt
        '
        Me.rtxt.BackColor = System.Drawing.Color.Black
        Me.rtxt.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt.ForeColor = System.Drawing.Color.PowderBlue
        Me.rtxt.Location = New System.Drawing.Point(302, 55)
        Me.rtxt.Name = "rtxt"
        Me.rtxt.ReadOnly = True
        Me.rtxt.Size = New System.Drawing.Size(481, 511)
        Me.rtxt.TabIndex = 9
        Me.rtxt.Text = ""
        Me.rtxt.WordWrap = False
        '
        'UltraButton_Minus
        '
        Me.UltraButton_Minus.AcceptsFocus = False
        Me.UltraButton_Minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Minus.Appearance = Appearance12
        Me.UltraButton_Minus.Location = New System.Drawing.Point(397, 574)
        Me.UltraButton_Minus.Name = "UltraButton_Minus"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Minus.PressedAppearance = Appearance5
        Me.UltraButton_Minus.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_Minus.TabIndex = 14
        Me.UltraButton_Minus.Text = "x -"
        Me.UltraButton_Minus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Plus
        '
        Me.UltraButton_Plus.AcceptsFocus = False
        Me.UltraButton_Plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Plus.Appearance = Appearance14
        Me.UltraButton_Plus.Location = New System.Drawing.Point(268, 574)
        Me.UltraButton_Plus.Name = "UltraButton_Plus"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Plus.PressedAppearance = Appearance6
        Me.UltraButton_Plus.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_Plus.TabIndex = 13
        Me.UltraButton_Plus.Text = "x +"
        Me.UltraButton_Plus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance1
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(139, 574)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance8
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_up.TabIndex = 12
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.Image = resources.GetObject("Appearance3.Image")
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance9
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(10, 574)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance10
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(120, 72)
        Me.UltraButton_down.TabIndex = 11
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_Stat_3
        '
        Me.lbl_Stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_3.Location = New System.Drawing.Point(7, 261)
        Me.lbl_Stat_3.Name = "lbl_Stat_3"
        Me.lbl_Stat_3.Size = New System.Drawing.Size(124, 24)
        Me.lbl_Stat_3.TabIndex = 1
        Me.lbl_Stat_3.Text = "x Nadnevak:"
        Me.lbl_Stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_time
        '
        Me.lbl_time.AutoEllipsis = True
        Me.lbl_time.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_time.Location = New System.Drawing.Point(132, 261)
        Me.lbl_time.Name = "lbl_time"
        Me.lbl_time.Size = New System.Drawing.Size(164, 24)
        Me.lbl_time.TabIndex = 2
        Me.lbl_time.Text = "x 12.12.2012"
        Me.lbl_time.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_4
        '
        Me.lbl_Stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat_4.Location = New System.Drawing.Point(7, 337)
        Me.lbl_Stat_4.Name = "lbl_Stat_4"
        Me.lbl_Stat_4.Size = New System.Drawing.Size(289, 24)
        Me.lbl_Stat_4.TabIndex = 7
        Me.lbl_Stat_4.Text = "x Ukupan dnevni polog:"
        Me.lbl_Stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Polog
        '
        Me.lbl_Polog.AutoEllipsis = True
        Me.lbl_Polog.Location = New System.Drawing.Point(7, 362)
        Me.lbl_Polog.Name = "lbl_Polog"
        Me.lbl_Polog.Size = New System.Drawing.Size(289, 24)
        Me.lbl_Polog.TabIndex = 8
        Me.lbl_Polog.Text = "xCode is here"
        Me.lbl_Polog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Konobar_IZVJ_FINANC_KONOBAR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(785, 652)
        Me.Controls.Add(Me.lbl_Stat_4)
        Me.Controls.Add(Me.lbl_Polog)
        Me.Controls.Add(Me.lbl_Stat_3)
        Me.Controls.Add(Me.lbl_time)
        Me.Controls.Add(Me.UltraButton_Minus)
        Me.Controls.Add(Me.UltraButton_Plus)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_Print)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.picbox)
        Me.Controls.Add(Me.lbl_Iznos)
        Me.Controls.Add(Me.lbl_Stat_2)
        Me.Controls.Add(Me.lbl_Stat_1)
        Me.Controls.Add(Me.lbl_kon_name)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.rtxt)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_IZVJ_FINANC_KONOBAR"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_IZVJ_FINANC_KONOBAR"
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_kon_name As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_Iznos As System.Windows.Forms.Label
    Friend WithEvents picbox As System.Windows.Forms.PictureBox
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Print As Infragistics.Win.Misc.UltraButton
    Friend WithEvents rtxt As System.Windows.Forms.RichTextBox
    Friend WithEvents UltraButton_Minus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Plus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_time As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_Polog As System.Windows.Forms.Label
End Class
