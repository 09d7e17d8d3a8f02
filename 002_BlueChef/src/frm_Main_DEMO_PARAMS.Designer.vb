<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Main_DEMO_PARAMS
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main_DEMO_PARAMS))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.btn_broj_stavki_od = New Infragistics.Win.Misc.UltraButton()
        Me.btn_broj_obradenih_narudzbi = New Infragistics.Win.Misc.UltraButton()
        Me.btn_broj_demo_narudzbi = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_broj_demo_narudzbi = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_broj_obradenih_narudzbi = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_broj_stavki_od = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_broj_stavki_do = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.btn_broj_stavki_do = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance3
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(216, 253)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance4
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(200, 72)
        Me.UltraButton_Cancel.TabIndex = 14
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance1
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(8, 253)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance2
        Me.UltraButton_OK.Size = New System.Drawing.Size(200, 72)
        Me.UltraButton_OK.TabIndex = 13
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_broj_stavki_od
        '
        Me.btn_broj_stavki_od.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.Image = CType(resources.GetObject("Appearance25.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_broj_stavki_od.Appearance = Appearance25
        Me.btn_broj_stavki_od.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_broj_stavki_od.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_broj_stavki_od.Location = New System.Drawing.Point(359, 159)
        Me.btn_broj_stavki_od.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_broj_stavki_od.Name = "btn_broj_stavki_od"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_broj_stavki_od.PressedAppearance = Appearance26
        Me.btn_broj_stavki_od.Size = New System.Drawing.Size(45, 28)
        Me.btn_broj_stavki_od.TabIndex = 9
        Me.btn_broj_stavki_od.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_broj_obradenih_narudzbi
        '
        Me.btn_broj_obradenih_narudzbi.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.White
        Appearance21.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_broj_obradenih_narudzbi.Appearance = Appearance21
        Me.btn_broj_obradenih_narudzbi.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_broj_obradenih_narudzbi.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_broj_obradenih_narudzbi.Location = New System.Drawing.Point(359, 120)
        Me.btn_broj_obradenih_narudzbi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_broj_obradenih_narudzbi.Name = "btn_broj_obradenih_narudzbi"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_broj_obradenih_narudzbi.PressedAppearance = Appearance22
        Me.btn_broj_obradenih_narudzbi.Size = New System.Drawing.Size(45, 28)
        Me.btn_broj_obradenih_narudzbi.TabIndex = 6
        Me.btn_broj_obradenih_narudzbi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_broj_demo_narudzbi
        '
        Me.btn_broj_demo_narudzbi.AcceptsFocus = False
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.White
        Appearance41.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_broj_demo_narudzbi.Appearance = Appearance41
        Me.btn_broj_demo_narudzbi.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_broj_demo_narudzbi.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_broj_demo_narudzbi.Location = New System.Drawing.Point(359, 81)
        Me.btn_broj_demo_narudzbi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_broj_demo_narudzbi.Name = "btn_broj_demo_narudzbi"
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_broj_demo_narudzbi.PressedAppearance = Appearance42
        Me.btn_broj_demo_narudzbi.Size = New System.Drawing.Size(45, 28)
        Me.btn_broj_demo_narudzbi.TabIndex = 3
        Me.btn_broj_demo_narudzbi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(19, 79)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(238, 30)
        Me.lbl_stat_1.TabIndex = 1
        Me.lbl_stat_1.Text = "x Broj kreiranih demo narudzbi:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj_demo_narudzbi
        '
        Me.lbl_broj_demo_narudzbi.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_demo_narudzbi.ForeColor = System.Drawing.Color.White
        Me.lbl_broj_demo_narudzbi.Location = New System.Drawing.Point(258, 79)
        Me.lbl_broj_demo_narudzbi.Name = "lbl_broj_demo_narudzbi"
        Me.lbl_broj_demo_narudzbi.Size = New System.Drawing.Size(94, 30)
        Me.lbl_broj_demo_narudzbi.TabIndex = 2
        Me.lbl_broj_demo_narudzbi.Text = "x 45"
        Me.lbl_broj_demo_narudzbi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(19, 118)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(238, 30)
        Me.lbl_stat_2.TabIndex = 4
        Me.lbl_stat_2.Text = "x Postotak obrađenih narudzbi:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj_obradenih_narudzbi
        '
        Me.lbl_broj_obradenih_narudzbi.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_obradenih_narudzbi.ForeColor = System.Drawing.Color.White
        Me.lbl_broj_obradenih_narudzbi.Location = New System.Drawing.Point(258, 118)
        Me.lbl_broj_obradenih_narudzbi.Name = "lbl_broj_obradenih_narudzbi"
        Me.lbl_broj_obradenih_narudzbi.Size = New System.Drawing.Size(94, 30)
        Me.lbl_broj_obradenih_narudzbi.TabIndex = 5
        Me.lbl_broj_obradenih_narudzbi.Text = "x 45"
        Me.lbl_broj_obradenih_narudzbi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(19, 157)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(238, 30)
        Me.lbl_stat_3.TabIndex = 7
        Me.lbl_stat_3.Text = "x Broj stavki po narudzbi od:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj_stavki_od
        '
        Me.lbl_broj_stavki_od.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_stavki_od.ForeColor = System.Drawing.Color.White
        Me.lbl_broj_stavki_od.Location = New System.Drawing.Point(258, 157)
        Me.lbl_broj_stavki_od.Name = "lbl_broj_stavki_od"
        Me.lbl_broj_stavki_od.Size = New System.Drawing.Size(94, 30)
        Me.lbl_broj_stavki_od.TabIndex = 8
        Me.lbl_broj_stavki_od.Text = "x 45"
        Me.lbl_broj_stavki_od.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(12, 10)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(399, 56)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DEMO POSTAVKE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_broj_stavki_do
        '
        Me.lbl_broj_stavki_do.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_stavki_do.ForeColor = System.Drawing.Color.White
        Me.lbl_broj_stavki_do.Location = New System.Drawing.Point(258, 196)
        Me.lbl_broj_stavki_do.Name = "lbl_broj_stavki_do"
        Me.lbl_broj_stavki_do.Size = New System.Drawing.Size(94, 30)
        Me.lbl_broj_stavki_do.TabIndex = 11
        Me.lbl_broj_stavki_do.Text = "x 45"
        Me.lbl_broj_stavki_do.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(19, 196)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(238, 30)
        Me.lbl_stat_4.TabIndex = 10
        Me.lbl_stat_4.Text = "x Broj stavki po narudzbi od:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_broj_stavki_do
        '
        Me.btn_broj_stavki_do.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_broj_stavki_do.Appearance = Appearance19
        Me.btn_broj_stavki_do.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_broj_stavki_do.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_broj_stavki_do.Location = New System.Drawing.Point(359, 198)
        Me.btn_broj_stavki_do.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_broj_stavki_do.Name = "btn_broj_stavki_do"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_broj_stavki_do.PressedAppearance = Appearance20
        Me.btn_broj_stavki_do.Size = New System.Drawing.Size(45, 28)
        Me.btn_broj_stavki_do.TabIndex = 12
        Me.btn_broj_stavki_do.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Main_DEMO_PARAMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(423, 332)
        Me.Controls.Add(Me.lbl_broj_stavki_do)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.btn_broj_stavki_do)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_broj_stavki_od)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_broj_obradenih_narudzbi)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.btn_broj_stavki_od)
        Me.Controls.Add(Me.lbl_broj_demo_narudzbi)
        Me.Controls.Add(Me.btn_broj_obradenih_narudzbi)
        Me.Controls.Add(Me.btn_broj_demo_narudzbi)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Main_DEMO_PARAMS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Main_DEMO_PARAMS"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_broj_stavki_od As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_broj_obradenih_narudzbi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_broj_demo_narudzbi As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_demo_narudzbi As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_obradenih_narudzbi As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_stavki_od As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lbl_broj_stavki_do As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents btn_broj_stavki_do As Infragistics.Win.Misc.UltraButton
End Class
