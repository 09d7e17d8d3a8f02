<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_Dod_KASA_Item
    Inherits System.Windows.Forms.Form

    'Form überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Dod_KASA_Item))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.txt_opis = New System.Windows.Forms.TextBox()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.txt_naziv = New System.Windows.Forms.TextBox()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 270)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(540, 29)
        Me.lbl_F_options.TabIndex = 5
        Me.lbl_F_options.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_main.Location = New System.Drawing.Point(8, 9)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(523, 63)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DODAVANJE KASE U SUSTAV"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_opis
        '
        Me.txt_opis.BackColor = System.Drawing.Color.White
        Me.txt_opis.ForeColor = System.Drawing.Color.Black
        Me.txt_opis.Location = New System.Drawing.Point(23, 173)
        Me.txt_opis.MaxLength = 20
        Me.txt_opis.Name = "txt_opis"
        Me.txt_opis.Size = New System.Drawing.Size(495, 30)
        Me.txt_opis.TabIndex = 4
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(8, 139)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(523, 31)
        Me.lbl_stat2.TabIndex = 3
        Me.lbl_stat2.Text = "x Opis:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_naziv
        '
        Me.txt_naziv.BackColor = System.Drawing.Color.White
        Me.txt_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv.Location = New System.Drawing.Point(23, 107)
        Me.txt_naziv.MaxLength = 20
        Me.txt_naziv.Name = "txt_naziv"
        Me.txt_naziv.Size = New System.Drawing.Size(495, 30)
        Me.txt_naziv.TabIndex = 2
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(8, 73)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(523, 31)
        Me.lbl_stat1.TabIndex = 1
        Me.lbl_stat1.Text = "x Naziv:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance1
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(114, 219)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_down.TabIndex = 7
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(220, 219)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_up.TabIndex = 8
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance5
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(8, 219)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Keyboard.TabIndex = 6
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(432, 219)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_Cancel.TabIndex = 10
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(326, 219)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(100, 72)
        Me.UltraButton_OK.TabIndex = 9
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Service_Pod_Dod_KASA_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(540, 300)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.txt_opis)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.txt_naziv)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_Keyboard)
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
        Me.Name = "frm_Service_Pod_Dod_KASA_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Dod_KASA_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents txt_opis As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents txt_naziv As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
End Class
