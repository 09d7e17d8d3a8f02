Imports Infragistics.Win.UltraWinChart
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Osnovno_GRUPE_PDV_Item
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
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Osnovno_GRUPE_PDV_Item))
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_tip_poreza_int = New System.Windows.Forms.Label()
        Me.UltraButton_TipPoreza_Select = New Infragistics.Win.Misc.UltraButton()
        Me.txt_tip_poreza = New System.Windows.Forms.TextBox()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.txt_naziv = New System.Windows.Forms.TextBox()
        Me.lbl_stat4 = New System.Windows.Forms.Label()
        Me.txt_tekst_porezne_obveze = New System.Windows.Forms.TextBox()
        Me.txt_postotak = New System.Windows.Forms.TextBox()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.White
        Appearance27.Image = CType(resources.GetObject("Appearance27.Image"), Object)
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance27
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(509, 257)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance28
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(128, 72)
        Me.UltraButton_Cancel.TabIndex = 8
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance29.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance29
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(375, 257)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance30
        Me.UltraButton_OK.Size = New System.Drawing.Size(128, 72)
        Me.UltraButton_OK.TabIndex = 7
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 308)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(646, 29)
        Me.lbl_F_options_2.TabIndex = 3
        Me.lbl_F_options_2.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_tip_poreza_int
        '
        Me.lbl_tip_poreza_int.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_tip_poreza_int.Location = New System.Drawing.Point(568, 16)
        Me.lbl_tip_poreza_int.Name = "lbl_tip_poreza_int"
        Me.lbl_tip_poreza_int.Size = New System.Drawing.Size(36, 31)
        Me.lbl_tip_poreza_int.TabIndex = 13
        Me.lbl_tip_poreza_int.Text = "x1"
        Me.lbl_tip_poreza_int.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_tip_poreza_int.Visible = False
        '
        'UltraButton_TipPoreza_Select
        '
        Me.UltraButton_TipPoreza_Select.AcceptsFocus = False
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_TipPoreza_Select.Appearance = Appearance2
        Me.UltraButton_TipPoreza_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_TipPoreza_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_TipPoreza_Select.Location = New System.Drawing.Point(506, 16)
        Me.UltraButton_TipPoreza_Select.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_TipPoreza_Select.Name = "UltraButton_TipPoreza_Select"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_TipPoreza_Select.PressedAppearance = Appearance3
        Me.UltraButton_TipPoreza_Select.Size = New System.Drawing.Size(54, 33)
        Me.UltraButton_TipPoreza_Select.TabIndex = 12
        Me.UltraButton_TipPoreza_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_tip_poreza
        '
        Me.txt_tip_poreza.BackColor = System.Drawing.Color.White
        Me.txt_tip_poreza.ForeColor = System.Drawing.Color.Black
        Me.txt_tip_poreza.Location = New System.Drawing.Point(188, 19)
        Me.txt_tip_poreza.MaxLength = 30
        Me.txt_tip_poreza.Name = "txt_tip_poreza"
        Me.txt_tip_poreza.ReadOnly = True
        Me.txt_tip_poreza.Size = New System.Drawing.Size(310, 30)
        Me.txt_tip_poreza.TabIndex = 11
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(12, 19)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(170, 31)
        Me.lbl_stat3.TabIndex = 10
        Me.lbl_stat3.Text = "x Tip poreza:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(13, 119)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(170, 31)
        Me.lbl_stat2.TabIndex = 16
        Me.lbl_stat2.Text = "x Naziv:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_naziv
        '
        Me.txt_naziv.BackColor = System.Drawing.Color.White
        Me.txt_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv.Location = New System.Drawing.Point(189, 119)
        Me.txt_naziv.MaxLength = 20
        Me.txt_naziv.Name = "txt_naziv"
        Me.txt_naziv.Size = New System.Drawing.Size(309, 30)
        Me.txt_naziv.TabIndex = 17
        '
        'lbl_stat4
        '
        Me.lbl_stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat4.Location = New System.Drawing.Point(13, 169)
        Me.lbl_stat4.Name = "lbl_stat4"
        Me.lbl_stat4.Size = New System.Drawing.Size(234, 31)
        Me.lbl_stat4.TabIndex = 18
        Me.lbl_stat4.Text = "x Tekst porezne obveze:"
        Me.lbl_stat4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_tekst_porezne_obveze
        '
        Me.txt_tekst_porezne_obveze.BackColor = System.Drawing.Color.White
        Me.txt_tekst_porezne_obveze.ForeColor = System.Drawing.Color.Black
        Me.txt_tekst_porezne_obveze.Location = New System.Drawing.Point(12, 204)
        Me.txt_tekst_porezne_obveze.MaxLength = 150
        Me.txt_tekst_porezne_obveze.Name = "txt_tekst_porezne_obveze"
        Me.txt_tekst_porezne_obveze.Size = New System.Drawing.Size(598, 30)
        Me.txt_tekst_porezne_obveze.TabIndex = 19
        '
        'txt_postotak
        '
        Me.txt_postotak.BackColor = System.Drawing.Color.White
        Me.txt_postotak.ForeColor = System.Drawing.Color.Black
        Me.txt_postotak.Location = New System.Drawing.Point(188, 69)
        Me.txt_postotak.MaxLength = 7
        Me.txt_postotak.Name = "txt_postotak"
        Me.txt_postotak.Size = New System.Drawing.Size(118, 30)
        Me.txt_postotak.TabIndex = 15
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(12, 69)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(170, 31)
        Me.lbl_stat1.TabIndex = 14
        Me.lbl_stat1.Text = "x Postotak poreza:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.ForeColor = System.Drawing.Color.Gray
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance21
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(131, 257)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance22
        Me.UltraButton_down.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_down.TabIndex = 21
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance23
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(253, 257)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance24
        Me.UltraButton_up.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_up.TabIndex = 22
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.ForeColor = System.Drawing.Color.Gray
        Appearance31.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance31
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(9, 257)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance32
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(116, 72)
        Me.UltraButton_Keyboard.TabIndex = 23
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 279)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(646, 29)
        Me.lbl_F_options_1.TabIndex = 24
        Me.lbl_F_options_1.Text = "ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Osnovno_GRUPE_PDV_Item
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(646, 337)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.lbl_tip_poreza_int)
        Me.Controls.Add(Me.UltraButton_TipPoreza_Select)
        Me.Controls.Add(Me.txt_tip_poreza)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.txt_naziv)
        Me.Controls.Add(Me.lbl_stat4)
        Me.Controls.Add(Me.txt_tekst_porezne_obveze)
        Me.Controls.Add(Me.txt_postotak)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Osnovno_GRUPE_PDV_Item"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Osnovno_GRUPE_PDV_Item"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_tip_poreza_int As System.Windows.Forms.Label
    Friend WithEvents UltraButton_TipPoreza_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents txt_tip_poreza As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents txt_naziv As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat4 As System.Windows.Forms.Label
    Friend WithEvents txt_tekst_porezne_obveze As System.Windows.Forms.TextBox
    Friend WithEvents txt_postotak As System.Windows.Forms.TextBox
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
End Class
