<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_POLOG_INFO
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_POLOG_INFO))
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_nadnevak = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.lbl_polog = New System.Windows.Forms.Label()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.lbl_description_1 = New System.Windows.Forms.Label()
        Me.lbl_description_2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_nadnevak
        '
        Me.lbl_nadnevak.AutoEllipsis = True
        Me.lbl_nadnevak.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nadnevak.Location = New System.Drawing.Point(202, 119)
        Me.lbl_nadnevak.Name = "lbl_nadnevak"
        Me.lbl_nadnevak.Size = New System.Drawing.Size(302, 41)
        Me.lbl_nadnevak.TabIndex = 3
        Me.lbl_nadnevak.Text = "X 12.12.2013"
        Me.lbl_nadnevak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(4, 5)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(500, 29)
        Me.lbl_stat1.TabIndex = 0
        Me.lbl_stat1.Text = "x Informacija o dnevnom pologu novca"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 374)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(511, 26)
        Me.lab_F_options.TabIndex = 7
        Me.lab_F_options.Text = "x ENTER - Nastavak"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance11
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(7, 320)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance12
        Me.UltraButton_OK.Size = New System.Drawing.Size(496, 72)
        Me.UltraButton_OK.TabIndex = 8
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(14, 119)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(187, 41)
        Me.lbl_stat2.TabIndex = 2
        Me.lbl_stat2.Text = "x Nadnevak rada:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_polog
        '
        Me.lbl_polog.AutoEllipsis = True
        Me.lbl_polog.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_polog.Location = New System.Drawing.Point(202, 161)
        Me.lbl_polog.Name = "lbl_polog"
        Me.lbl_polog.Size = New System.Drawing.Size(302, 41)
        Me.lbl_polog.TabIndex = 5
        Me.lbl_polog.Text = "X 1.200,00"
        Me.lbl_polog.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(14, 161)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(187, 41)
        Me.lbl_stat3.TabIndex = 4
        Me.lbl_stat3.Text = "x Iznos pologa:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_description_1
        '
        Me.lbl_description_1.AutoEllipsis = True
        Me.lbl_description_1.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description_1.ForeColor = System.Drawing.Color.LimeGreen
        Me.lbl_description_1.Location = New System.Drawing.Point(4, 35)
        Me.lbl_description_1.Name = "lbl_description_1"
        Me.lbl_description_1.Size = New System.Drawing.Size(500, 83)
        Me.lbl_description_1.TabIndex = 1
        Me.lbl_description_1.Text = "X Dnevni polog za definiran za trenutni nadnevak rada."
        Me.lbl_description_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description_2
        '
        Me.lbl_description_2.AutoEllipsis = True
        Me.lbl_description_2.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_description_2.Location = New System.Drawing.Point(4, 203)
        Me.lbl_description_2.Name = "lbl_description_2"
        Me.lbl_description_2.Size = New System.Drawing.Size(500, 112)
        Me.lbl_description_2.TabIndex = 6
        Me.lbl_description_2.Text = "X Potvrdite za nastavak rada Blue POS blagajne i moze ici u dva reda informacija." & _
    ""
        Me.lbl_description_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Konobar_POLOG_INFO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(510, 400)
        Me.Controls.Add(Me.lbl_description_2)
        Me.Controls.Add(Me.lbl_description_1)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_polog)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_nadnevak)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_POLOG_INFO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_POLOG_INFO"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lbl_nadnevak As Windows.Forms.Label
    Friend WithEvents lbl_stat1 As Windows.Forms.Label
    Friend WithEvents lab_F_options As Windows.Forms.Label
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat2 As Windows.Forms.Label
    Friend WithEvents lbl_polog As Windows.Forms.Label
    Friend WithEvents lbl_stat3 As Windows.Forms.Label
    Friend WithEvents lbl_description_1 As Windows.Forms.Label
    Friend WithEvents lbl_description_2 As Windows.Forms.Label
End Class
