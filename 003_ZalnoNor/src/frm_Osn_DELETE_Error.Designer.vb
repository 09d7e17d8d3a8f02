<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osn_DELETE_Error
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osn_DELETE_Error))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_opt_F = New System.Windows.Forms.Label()
        Me.lbl_item_name = New System.Windows.Forms.Label()
        Me.lbl_item_description = New System.Windows.Forms.Label()
        Me.lbl_count_1 = New System.Windows.Forms.Label()
        Me.lbl_count_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_count_2 = New System.Windows.Forms.Label()
        Me.lbl_count_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_count_3 = New System.Windows.Forms.Label()
        Me.lbl_count_stat_3 = New System.Windows.Forms.Label()
        Me.PictureBox_Main = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(5, 138)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(662, 119)
        Me.lbl_description.TabIndex = 3
        Me.lbl_description.Text = "x Blue POS ne dozvoljava brisanje odabrane lokacije isporuke. Detektirano je da u " & _
    "bazi podataka kase postoji jedna ili više izdatnica koje su vezane za lokaciju i" & _
    "sporuke koja se želi izbrisati."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 32.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_main.Location = New System.Drawing.Point(146, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(521, 106)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x BRISANJE NIJE DOZVOLJENO!"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance1
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(484, 350)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance2
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(176, 72)
        Me.UltraButton_Cancel.TabIndex = 11
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_opt_F
        '
        Me.lab_opt_F.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_opt_F.ForeColor = System.Drawing.Color.Gold
        Me.lab_opt_F.Location = New System.Drawing.Point(-3, 404)
        Me.lab_opt_F.Name = "lab_opt_F"
        Me.lab_opt_F.Size = New System.Drawing.Size(670, 26)
        Me.lab_opt_F.TabIndex = 10
        Me.lab_opt_F.Text = "x  ENTER - Nastavak    ESC - Izlaz"
        Me.lab_opt_F.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_item_name
        '
        Me.lbl_item_name.AutoEllipsis = True
        Me.lbl_item_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_item_name.Location = New System.Drawing.Point(345, 109)
        Me.lbl_item_name.Name = "lbl_item_name"
        Me.lbl_item_name.Size = New System.Drawing.Size(322, 28)
        Me.lbl_item_name.TabIndex = 2
        Me.lbl_item_name.Text = "x Kava s mlijekom"
        Me.lbl_item_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_item_description
        '
        Me.lbl_item_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_item_description.Location = New System.Drawing.Point(154, 109)
        Me.lbl_item_description.Name = "lbl_item_description"
        Me.lbl_item_description.Size = New System.Drawing.Size(190, 28)
        Me.lbl_item_description.TabIndex = 1
        Me.lbl_item_description.Text = "x Artikal:"
        Me.lbl_item_description.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_1
        '
        Me.lbl_count_1.AutoEllipsis = True
        Me.lbl_count_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_1.Location = New System.Drawing.Point(522, 258)
        Me.lbl_count_1.Name = "lbl_count_1"
        Me.lbl_count_1.Size = New System.Drawing.Size(138, 28)
        Me.lbl_count_1.TabIndex = 7
        Me.lbl_count_1.Text = "x 23456"
        Me.lbl_count_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_stat_1
        '
        Me.lbl_count_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_count_stat_1.Location = New System.Drawing.Point(1, 258)
        Me.lbl_count_stat_1.Name = "lbl_count_stat_1"
        Me.lbl_count_stat_1.Size = New System.Drawing.Size(520, 28)
        Me.lbl_count_stat_1.TabIndex = 4
        Me.lbl_count_stat_1.Text = "x Broj primki koji su vezani za odabranog dobavljača:"
        Me.lbl_count_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_2
        '
        Me.lbl_count_2.AutoEllipsis = True
        Me.lbl_count_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_2.Location = New System.Drawing.Point(522, 287)
        Me.lbl_count_2.Name = "lbl_count_2"
        Me.lbl_count_2.Size = New System.Drawing.Size(138, 28)
        Me.lbl_count_2.TabIndex = 8
        Me.lbl_count_2.Text = "x 23456"
        Me.lbl_count_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_stat_2
        '
        Me.lbl_count_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_count_stat_2.Location = New System.Drawing.Point(1, 287)
        Me.lbl_count_stat_2.Name = "lbl_count_stat_2"
        Me.lbl_count_stat_2.Size = New System.Drawing.Size(520, 28)
        Me.lbl_count_stat_2.TabIndex = 5
        Me.lbl_count_stat_2.Text = "x Broj Primki/Izdatnica/Otpisa koji sadrze odabranu sirovinu:"
        Me.lbl_count_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_3
        '
        Me.lbl_count_3.AutoEllipsis = True
        Me.lbl_count_3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_3.Location = New System.Drawing.Point(522, 316)
        Me.lbl_count_3.Name = "lbl_count_3"
        Me.lbl_count_3.Size = New System.Drawing.Size(138, 28)
        Me.lbl_count_3.TabIndex = 9
        Me.lbl_count_3.Text = "x 23456"
        Me.lbl_count_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_stat_3
        '
        Me.lbl_count_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_count_stat_3.Location = New System.Drawing.Point(1, 316)
        Me.lbl_count_stat_3.Name = "lbl_count_stat_3"
        Me.lbl_count_stat_3.Size = New System.Drawing.Size(520, 28)
        Me.lbl_count_stat_3.TabIndex = 6
        Me.lbl_count_stat_3.Text = "x Broj Primki/Izdatnica/Otpisa koji sadrze odabranu sirovinu:"
        Me.lbl_count_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox_Main
        '
        Me.PictureBox_Main.Image = CType(resources.GetObject("PictureBox_Main.Image"), System.Drawing.Image)
        Me.PictureBox_Main.Location = New System.Drawing.Point(12, 5)
        Me.PictureBox_Main.Name = "PictureBox_Main"
        Me.PictureBox_Main.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox_Main.TabIndex = 78
        Me.PictureBox_Main.TabStop = False
        '
        'frm_Osn_DELETE_Error
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(668, 431)
        Me.Controls.Add(Me.lbl_count_3)
        Me.Controls.Add(Me.lbl_count_stat_3)
        Me.Controls.Add(Me.lbl_count_2)
        Me.Controls.Add(Me.lbl_count_stat_2)
        Me.Controls.Add(Me.lbl_count_1)
        Me.Controls.Add(Me.lbl_count_stat_1)
        Me.Controls.Add(Me.lbl_item_name)
        Me.Controls.Add(Me.lbl_item_description)
        Me.Controls.Add(Me.PictureBox_Main)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lab_opt_F)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osn_DELETE_Error"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osn_DELETE_Error"
        CType(Me.PictureBox_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox_Main As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_opt_F As System.Windows.Forms.Label
    Friend WithEvents lbl_item_name As System.Windows.Forms.Label
    Friend WithEvents lbl_item_description As System.Windows.Forms.Label
    Friend WithEvents lbl_count_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_stat_3 As System.Windows.Forms.Label
End Class
