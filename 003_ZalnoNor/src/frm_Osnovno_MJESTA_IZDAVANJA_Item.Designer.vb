<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_MJESTA_IZDAVANJA_Item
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
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_MJESTA_IZDAVANJA_Item))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_F_options = New System.Windows.Forms.Label()
        Me.txt_opis = New System.Windows.Forms.TextBox()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.txt_oznaka = New System.Windows.Forms.TextBox()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.txt_vezana_lokacija_DA_NE = New System.Windows.Forms.TextBox()
        Me.btn_vezana_lokacija_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_vezana_lokacija_DA = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.btn_vezana_lokacija_ispis_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_vezana_lokacija_ispis_DA = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat4 = New System.Windows.Forms.Label()
        Me.txt_vezana_lokacija_ispis_DA_NE = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_main.Location = New System.Drawing.Point(9, 9)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(604, 63)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DODAVANJE MJESTA IZDAVANJA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options
        '
        Me.lbl_F_options.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options.Location = New System.Drawing.Point(0, 379)
        Me.lbl_F_options.Name = "lbl_F_options"
        Me.lbl_F_options.Size = New System.Drawing.Size(623, 29)
        Me.lbl_F_options.TabIndex = 13
        Me.lbl_F_options.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txt_opis
        '
        Me.txt_opis.BackColor = System.Drawing.Color.White
        Me.txt_opis.ForeColor = System.Drawing.Color.Black
        Me.txt_opis.Location = New System.Drawing.Point(113, 130)
        Me.txt_opis.MaxLength = 20
        Me.txt_opis.Name = "txt_opis"
        Me.txt_opis.Size = New System.Drawing.Size(483, 30)
        Me.txt_opis.TabIndex = 4
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(10, 129)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(101, 31)
        Me.lbl_stat2.TabIndex = 3
        Me.lbl_stat2.Text = "x Opis:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_oznaka
        '
        Me.txt_oznaka.BackColor = System.Drawing.Color.White
        Me.txt_oznaka.ForeColor = System.Drawing.Color.Black
        Me.txt_oznaka.Location = New System.Drawing.Point(113, 75)
        Me.txt_oznaka.MaxLength = 20
        Me.txt_oznaka.Name = "txt_oznaka"
        Me.txt_oznaka.Size = New System.Drawing.Size(483, 30)
        Me.txt_oznaka.TabIndex = 2
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(10, 74)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(101, 31)
        Me.lbl_stat1.TabIndex = 1
        Me.lbl_stat1.Text = "x Oznaka:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance11
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(131, 328)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance12
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 15
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance13
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(253, 328)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance14
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 16
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance5
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(9, 328)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance6
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 14
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(497, 328)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Cancel.TabIndex = 18
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance9
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(375, 328)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance10
        Me.UltraButton_OK.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_OK.TabIndex = 17
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_vezana_lokacija_DA_NE
        '
        Me.txt_vezana_lokacija_DA_NE.BackColor = System.Drawing.Color.White
        Me.txt_vezana_lokacija_DA_NE.ForeColor = System.Drawing.Color.Black
        Me.txt_vezana_lokacija_DA_NE.Location = New System.Drawing.Point(217, 197)
        Me.txt_vezana_lokacija_DA_NE.MaxLength = 1
        Me.txt_vezana_lokacija_DA_NE.Name = "txt_vezana_lokacija_DA_NE"
        Me.txt_vezana_lokacija_DA_NE.Size = New System.Drawing.Size(51, 30)
        Me.txt_vezana_lokacija_DA_NE.TabIndex = 6
        '
        'btn_vezana_lokacija_NE
        '
        Me.btn_vezana_lokacija_NE.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_vezana_lokacija_NE.Appearance = Appearance1
        Me.btn_vezana_lokacija_NE.Location = New System.Drawing.Point(345, 197)
        Me.btn_vezana_lokacija_NE.Name = "btn_vezana_lokacija_NE"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_vezana_lokacija_NE.PressedAppearance = Appearance2
        Me.btn_vezana_lokacija_NE.Size = New System.Drawing.Size(60, 33)
        Me.btn_vezana_lokacija_NE.TabIndex = 8
        Me.btn_vezana_lokacija_NE.Text = "x NE"
        Me.btn_vezana_lokacija_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_vezana_lokacija_NE.Visible = False
        '
        'btn_vezana_lokacija_DA
        '
        Me.btn_vezana_lokacija_DA.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_vezana_lokacija_DA.Appearance = Appearance3
        Me.btn_vezana_lokacija_DA.Location = New System.Drawing.Point(278, 197)
        Me.btn_vezana_lokacija_DA.Name = "btn_vezana_lokacija_DA"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_vezana_lokacija_DA.PressedAppearance = Appearance4
        Me.btn_vezana_lokacija_DA.Size = New System.Drawing.Size(60, 33)
        Me.btn_vezana_lokacija_DA.TabIndex = 7
        Me.btn_vezana_lokacija_DA.Text = "x DA"
        Me.btn_vezana_lokacija_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_vezana_lokacija_DA.Visible = False
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(10, 197)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(204, 31)
        Me.lbl_stat3.TabIndex = 5
        Me.lbl_stat3.Text = "xVezana lokacija:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_vezana_lokacija_ispis_NE
        '
        Me.btn_vezana_lokacija_ispis_NE.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_vezana_lokacija_ispis_NE.Appearance = Appearance15
        Me.btn_vezana_lokacija_ispis_NE.Location = New System.Drawing.Point(345, 256)
        Me.btn_vezana_lokacija_ispis_NE.Name = "btn_vezana_lokacija_ispis_NE"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_vezana_lokacija_ispis_NE.PressedAppearance = Appearance16
        Me.btn_vezana_lokacija_ispis_NE.Size = New System.Drawing.Size(60, 33)
        Me.btn_vezana_lokacija_ispis_NE.TabIndex = 12
        Me.btn_vezana_lokacija_ispis_NE.Text = "x NE"
        Me.btn_vezana_lokacija_ispis_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_vezana_lokacija_ispis_NE.Visible = False
        '
        'btn_vezana_lokacija_ispis_DA
        '
        Me.btn_vezana_lokacija_ispis_DA.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_vezana_lokacija_ispis_DA.Appearance = Appearance17
        Me.btn_vezana_lokacija_ispis_DA.Location = New System.Drawing.Point(278, 256)
        Me.btn_vezana_lokacija_ispis_DA.Name = "btn_vezana_lokacija_ispis_DA"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_vezana_lokacija_ispis_DA.PressedAppearance = Appearance18
        Me.btn_vezana_lokacija_ispis_DA.Size = New System.Drawing.Size(60, 33)
        Me.btn_vezana_lokacija_ispis_DA.TabIndex = 11
        Me.btn_vezana_lokacija_ispis_DA.Text = "x DA"
        Me.btn_vezana_lokacija_ispis_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.btn_vezana_lokacija_ispis_DA.Visible = False
        '
        'lbl_stat4
        '
        Me.lbl_stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat4.Location = New System.Drawing.Point(10, 256)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(204, 31)
        Me.lbl_stat4.TabIndex = 9
        Me.lbl_stat4.Text = "xIspis Vezanih lokacija:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_vezana_lokacija_ispis_DA_NE
        '
        Me.txt_vezana_lokacija_ispis_DA_NE.BackColor = System.Drawing.Color.White
        Me.txt_vezana_lokacija_ispis_DA_NE.ForeColor = System.Drawing.Color.Black
        Me.txt_vezana_lokacija_ispis_DA_NE.Location = New System.Drawing.Point(217, 256)
        Me.txt_vezana_lokacija_ispis_DA_NE.MaxLength = 1
        Me.txt_vezana_lokacija_ispis_DA_NE.Name = "txt_vezana_lokacija_ispis_DA_NE"
        Me.txt_vezana_lokacija_ispis_DA_NE.Size = New System.Drawing.Size(51, 30)
        Me.txt_vezana_lokacija_ispis_DA_NE.TabIndex = 10
        '
        'frm_Osnovno_MJESTA_IZDAVANJA_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(622, 409)
        Me.Controls.Add(Me.btn_vezana_lokacija_ispis_NE)
        Me.Controls.Add(Me.btn_vezana_lokacija_ispis_DA)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.txt_vezana_lokacija_ispis_DA_NE)
        Me.Controls.Add(Me.btn_vezana_lokacija_NE)
        Me.Controls.Add(Me.btn_vezana_lokacija_DA)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.txt_opis)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.txt_oznaka)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.txt_vezana_lokacija_DA_NE)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_MJESTA_IZDAVANJA_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_MJESTA_IZDAVANJA_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options As System.Windows.Forms.Label
    Friend WithEvents txt_opis As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents txt_oznaka As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_vezana_lokacija_DA_NE As System.Windows.Forms.TextBox
    Friend WithEvents btn_vezana_lokacija_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_vezana_lokacija_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents btn_vezana_lokacija_ispis_NE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_vezana_lokacija_ispis_DA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents txt_vezana_lokacija_ispis_DA_NE As System.Windows.Forms.TextBox
End Class
