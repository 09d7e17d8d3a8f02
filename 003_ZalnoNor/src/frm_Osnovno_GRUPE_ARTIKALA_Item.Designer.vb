<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_GRUPE_ARTIKALA_Item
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_GRUPE_ARTIKALA_Item))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.txt_redoslijed = New System.Windows.Forms.TextBox()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Kategorija_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Kategorija_Select = New Infragistics.Win.Misc.UltraButton()
        Me.txt_kategorija = New System.Windows.Forms.TextBox()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.txt_GroupName = New System.Windows.Forms.TextBox()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_kategorija_ID = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_headline.Location = New System.Drawing.Point(6, 8)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(468, 53)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x GRUPA ARTIKALA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_redoslijed
        '
        Me.txt_redoslijed.BackColor = System.Drawing.Color.White
        Me.txt_redoslijed.ForeColor = System.Drawing.Color.Black
        Me.txt_redoslijed.Location = New System.Drawing.Point(133, 186)
        Me.txt_redoslijed.MaxLength = 2
        Me.txt_redoslijed.Name = "txt_redoslijed"
        Me.txt_redoslijed.Size = New System.Drawing.Size(61, 30)
        Me.txt_redoslijed.TabIndex = 8
        '
        'lbl_stat3
        '
        Me.lbl_stat3.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(12, 186)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(120, 31)
        Me.lbl_stat3.TabIndex = 7
        Me.lbl_stat3.Text = "x Redoslijed:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance1
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(100, 262)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance2
        Me.UltraButton_down.Size = New System.Drawing.Size(90, 72)
        Me.UltraButton_down.TabIndex = 12
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(194, 262)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.Size = New System.Drawing.Size(90, 72)
        Me.UltraButton_up.TabIndex = 13
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Kategorija_Clear
        '
        Me.UltraButton_Kategorija_Clear.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Kategorija_Clear.Appearance = Appearance5
        Me.UltraButton_Kategorija_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Kategorija_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Kategorija_Clear.Location = New System.Drawing.Point(407, 134)
        Me.UltraButton_Kategorija_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Kategorija_Clear.Name = "UltraButton_Kategorija_Clear"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kategorija_Clear.PressedAppearance = Appearance6
        Me.UltraButton_Kategorija_Clear.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Kategorija_Clear.TabIndex = 6
        Me.UltraButton_Kategorija_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Kategorija_Select
        '
        Me.UltraButton_Kategorija_Select.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Kategorija_Select.Appearance = Appearance7
        Me.UltraButton_Kategorija_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Kategorija_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_Kategorija_Select.Location = New System.Drawing.Point(342, 134)
        Me.UltraButton_Kategorija_Select.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Kategorija_Select.Name = "UltraButton_Kategorija_Select"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Kategorija_Select.PressedAppearance = Appearance8
        Me.UltraButton_Kategorija_Select.Size = New System.Drawing.Size(60, 33)
        Me.UltraButton_Kategorija_Select.TabIndex = 5
        Me.UltraButton_Kategorija_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_kategorija
        '
        Me.txt_kategorija.BackColor = System.Drawing.Color.White
        Me.txt_kategorija.ForeColor = System.Drawing.Color.Black
        Me.txt_kategorija.Location = New System.Drawing.Point(133, 136)
        Me.txt_kategorija.MaxLength = 25
        Me.txt_kategorija.Name = "txt_kategorija"
        Me.txt_kategorija.ReadOnly = True
        Me.txt_kategorija.Size = New System.Drawing.Size(196, 30)
        Me.txt_kategorija.TabIndex = 4
        '
        'lbl_stat2
        '
        Me.lbl_stat2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(12, 136)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(120, 31)
        Me.lbl_stat2.TabIndex = 3
        Me.lbl_stat2.Text = "xKategorija:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance9
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(6, 262)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance10
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(90, 72)
        Me.UltraButton_Keyboard.TabIndex = 11
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance11
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(382, 262)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance12
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(90, 72)
        Me.UltraButton_Cancel.TabIndex = 15
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance13
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(288, 262)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance14
        Me.UltraButton_OK.Size = New System.Drawing.Size(90, 72)
        Me.UltraButton_OK.TabIndex = 14
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(12, 86)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(120, 31)
        Me.lbl_stat1.TabIndex = 1
        Me.lbl_stat1.Text = "x Naziv:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_GroupName
        '
        Me.txt_GroupName.BackColor = System.Drawing.Color.White
        Me.txt_GroupName.ForeColor = System.Drawing.Color.Black
        Me.txt_GroupName.Location = New System.Drawing.Point(133, 86)
        Me.txt_GroupName.MaxLength = 20
        Me.txt_GroupName.Name = "txt_GroupName"
        Me.txt_GroupName.Size = New System.Drawing.Size(334, 30)
        Me.txt_GroupName.TabIndex = 2
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 282)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(480, 29)
        Me.lbl_F_options_1.TabIndex = 10
        Me.lbl_F_options_1.Text = "x F9 - Prihvati izmjene    ESC - Odustani"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 311)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(480, 29)
        Me.lbl_F_options_2.TabIndex = 9
        Me.lbl_F_options_2.Text = "x F9 - Prihvati izmjene    ESC - Odustani"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_kategorija_ID
        '
        Me.lbl_kategorija_ID.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kategorija_ID.Location = New System.Drawing.Point(0, 139)
        Me.lbl_kategorija_ID.Name = "lbl_kategorija_ID"
        Me.lbl_kategorija_ID.Size = New System.Drawing.Size(10, 31)
        Me.lbl_kategorija_ID.TabIndex = 16
        Me.lbl_kategorija_ID.Text = "1"
        Me.lbl_kategorija_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_kategorija_ID.Visible = False
        '
        'frm_Osnovno_GRUPE_ARTIKALA_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(480, 340)
        Me.Controls.Add(Me.lbl_kategorija_ID)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.txt_redoslijed)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Kategorija_Clear)
        Me.Controls.Add(Me.UltraButton_Kategorija_Select)
        Me.Controls.Add(Me.txt_kategorija)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.txt_GroupName)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_GRUPE_ARTIKALA_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_GRUPE_ARTIKALA_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents txt_redoslijed As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Kategorija_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Kategorija_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_kategorija As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents txt_GroupName As System.Windows.Forms.TextBox
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_kategorija_ID As System.Windows.Forms.Label
End Class
