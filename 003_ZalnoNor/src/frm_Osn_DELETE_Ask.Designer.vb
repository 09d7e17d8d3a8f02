<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osn_DELETE_Ask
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osn_DELETE_Ask))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lab_opt_F = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_stat_ask = New System.Windows.Forms.Label()
        Me.lbl_description_2 = New System.Windows.Forms.Label()
        Me.lbl_item_name = New System.Windows.Forms.Label()
        Me.lbl_item_description = New System.Windows.Forms.Label()
        Me.lbl_count_3 = New System.Windows.Forms.Label()
        Me.lbl_count_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_count_2 = New System.Windows.Forms.Label()
        Me.lbl_count_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_count_1 = New System.Windows.Forms.Label()
        Me.lbl_count_stat_1 = New System.Windows.Forms.Label()
        Me.PictureBox_Main = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = false
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"),Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance1
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(486, 485)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance3
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(176, 72)
        Me.UltraButton_Cancel.TabIndex = 14
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = false
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.Image = CType(resources.GetObject("Appearance3.Image"),Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance2
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(300, 485)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance4
        Me.UltraButton_OK.Size = New System.Drawing.Size(176, 72)
        Me.UltraButton_OK.TabIndex = 13
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_opt_F
        '
        Me.lab_opt_F.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lab_opt_F.ForeColor = System.Drawing.Color.Gold
        Me.lab_opt_F.Location = New System.Drawing.Point(0, 540)
        Me.lab_opt_F.Name = "lab_opt_F"
        Me.lab_opt_F.Size = New System.Drawing.Size(672, 26)
        Me.lab_opt_F.TabIndex = 12
        Me.lab_opt_F.Text = "x  ENTER - Nastavak    ESC - Izlaz"
        Me.lab_opt_F.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 33.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_main.Location = New System.Drawing.Point(144, 11)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(523, 88)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x UPOZORENJE!"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 18!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(4, 141)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(663, 115)
        Me.lbl_description.TabIndex = 3
        Me.lbl_description.Text = "x Blue POS je detektirao da je odabrani artikal u bazi podataka sadrži definirani" & _
            " normativ, Touch Screen grupu ili napomenu za narudžbu."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_ask
        '
        Me.lbl_stat_ask.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.lbl_stat_ask.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_ask.Location = New System.Drawing.Point(1, 426)
        Me.lbl_stat_ask.Name = "lbl_stat_ask"
        Me.lbl_stat_ask.Size = New System.Drawing.Size(666, 56)
        Me.lbl_stat_ask.TabIndex = 11
        Me.lbl_stat_ask.Text = "x DA LI ZELITE NASTAVITI POSTUPAK BRISANJA?"
        Me.lbl_stat_ask.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description_2
        '
        Me.lbl_description_2.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.lbl_description_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description_2.Location = New System.Drawing.Point(0, 349)
        Me.lbl_description_2.Name = "lbl_description_2"
        Me.lbl_description_2.Size = New System.Drawing.Size(666, 76)
        Me.lbl_description_2.TabIndex = 10
        Me.lbl_description_2.Text = "x Brisanje odabranog artikla poništiti će Normativ, TS grupu i napomenu za narudžb" & _
            "u vezanu za taj artikal."
        Me.lbl_description_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_item_name
        '
        Me.lbl_item_name.AutoEllipsis = true
        Me.lbl_item_name.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.lbl_item_name.Location = New System.Drawing.Point(375, 107)
        Me.lbl_item_name.Name = "lbl_item_name"
        Me.lbl_item_name.Size = New System.Drawing.Size(287, 28)
        Me.lbl_item_name.TabIndex = 2
        Me.lbl_item_name.Text = "x Kava s mlijekom"
        Me.lbl_item_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_item_description
        '
        Me.lbl_item_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_item_description.Location = New System.Drawing.Point(143, 107)
        Me.lbl_item_description.Name = "lbl_item_description"
        Me.lbl_item_description.Size = New System.Drawing.Size(231, 28)
        Me.lbl_item_description.TabIndex = 1
        Me.lbl_item_description.Text = "xLok. isporuke:"
        Me.lbl_item_description.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_3
        '
        Me.lbl_count_3.AutoEllipsis = true
        Me.lbl_count_3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.lbl_count_3.Location = New System.Drawing.Point(527, 316)
        Me.lbl_count_3.Name = "lbl_count_3"
        Me.lbl_count_3.Size = New System.Drawing.Size(138, 28)
        Me.lbl_count_3.TabIndex = 9
        Me.lbl_count_3.Text = "x 23456"
        Me.lbl_count_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_stat_3
        '
        Me.lbl_count_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_count_stat_3.Location = New System.Drawing.Point(6, 316)
        Me.lbl_count_stat_3.Name = "lbl_count_stat_3"
        Me.lbl_count_stat_3.Size = New System.Drawing.Size(520, 28)
        Me.lbl_count_stat_3.TabIndex = 6
        Me.lbl_count_stat_3.Text = "x Broj Primki/Izdatnica/Otpisa koji sadrze odabranu sirovinu:"
        Me.lbl_count_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_2
        '
        Me.lbl_count_2.AutoEllipsis = true
        Me.lbl_count_2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.lbl_count_2.Location = New System.Drawing.Point(527, 287)
        Me.lbl_count_2.Name = "lbl_count_2"
        Me.lbl_count_2.Size = New System.Drawing.Size(138, 28)
        Me.lbl_count_2.TabIndex = 8
        Me.lbl_count_2.Text = "x 23456"
        Me.lbl_count_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_stat_2
        '
        Me.lbl_count_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_count_stat_2.Location = New System.Drawing.Point(6, 287)
        Me.lbl_count_stat_2.Name = "lbl_count_stat_2"
        Me.lbl_count_stat_2.Size = New System.Drawing.Size(520, 28)
        Me.lbl_count_stat_2.TabIndex = 5
        Me.lbl_count_stat_2.Text = "x Broj Primki/Izdatnica/Otpisa koji sadrze odabranu sirovinu:"
        Me.lbl_count_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_count_1
        '
        Me.lbl_count_1.AutoEllipsis = true
        Me.lbl_count_1.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.lbl_count_1.Location = New System.Drawing.Point(527, 258)
        Me.lbl_count_1.Name = "lbl_count_1"
        Me.lbl_count_1.Size = New System.Drawing.Size(138, 28)
        Me.lbl_count_1.TabIndex = 7
        Me.lbl_count_1.Text = "x 23456"
        Me.lbl_count_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_stat_1
        '
        Me.lbl_count_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_count_stat_1.Location = New System.Drawing.Point(6, 258)
        Me.lbl_count_stat_1.Name = "lbl_count_stat_1"
        Me.lbl_count_stat_1.Size = New System.Drawing.Size(520, 28)
        Me.lbl_count_stat_1.TabIndex = 4
        Me.lbl_count_stat_1.Text = "x Broj primki koji su vezani za odabranog dobavljača:"
        Me.lbl_count_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox_Main
        '
        Me.PictureBox_Main.Image = CType(resources.GetObject("PictureBox_Main.Image"),System.Drawing.Image)
        Me.PictureBox_Main.Location = New System.Drawing.Point(9, 7)
        Me.PictureBox_Main.Name = "PictureBox_Main"
        Me.PictureBox_Main.Size = New System.Drawing.Size(128, 128)
        Me.PictureBox_Main.TabIndex = 70
        Me.PictureBox_Main.TabStop = false
        '
        'frm_Osn_DELETE_Ask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10!, 23!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(670, 567)
        Me.Controls.Add(Me.lbl_count_3)
        Me.Controls.Add(Me.lbl_count_stat_3)
        Me.Controls.Add(Me.lbl_count_2)
        Me.Controls.Add(Me.lbl_count_stat_2)
        Me.Controls.Add(Me.lbl_count_1)
        Me.Controls.Add(Me.lbl_count_stat_1)
        Me.Controls.Add(Me.lbl_item_name)
        Me.Controls.Add(Me.lbl_item_description)
        Me.Controls.Add(Me.lbl_description_2)
        Me.Controls.Add(Me.lbl_stat_ask)
        Me.Controls.Add(Me.PictureBox_Main)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lab_opt_F)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238,Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.KeyPreview = true
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = false
        Me.MinimizeBox = false
        Me.Name = "frm_Osn_DELETE_Ask"
        Me.ShowInTaskbar = false
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osn_DELETE_Ask"
        CType(Me.PictureBox_Main, System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_opt_F As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents PictureBox_Main As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_stat_ask As System.Windows.Forms.Label
    Friend WithEvents lbl_description_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_item_name As System.Windows.Forms.Label
    Friend WithEvents lbl_item_description As System.Windows.Forms.Label
    Friend WithEvents lbl_count_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_count_stat_1 As System.Windows.Forms.Label
End Class
