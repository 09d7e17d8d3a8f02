<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_ExtSus_ERACUN_MOJ_E_RACUN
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
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_ExtSus_ERACUN_MOJ_E_RACUN))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_lozinka = New System.Windows.Forms.Label()
        Me.lbl_korisnicko_ime = New System.Windows.Forms.Label()
        Me.lbl_stat2 = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.UltraButton_Lozinka = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Korisnicko_Ime = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.picbox = New System.Windows.Forms.PictureBox()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_email = New System.Windows.Forms.Label()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.UltraButton_Email = New Infragistics.Win.Misc.UltraButton()
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_lozinka
        '
        Me.lbl_lozinka.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_lozinka.ForeColor = System.Drawing.Color.White
        Me.lbl_lozinka.Location = New System.Drawing.Point(217, 201)
        Me.lbl_lozinka.Name = "lbl_lozinka"
        Me.lbl_lozinka.Size = New System.Drawing.Size(321, 31)
        Me.lbl_lozinka.TabIndex = 5
        Me.lbl_lozinka.Text = "x Lozinka:"
        Me.lbl_lozinka.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_korisnicko_ime
        '
        Me.lbl_korisnicko_ime.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_korisnicko_ime.ForeColor = System.Drawing.Color.White
        Me.lbl_korisnicko_ime.Location = New System.Drawing.Point(217, 169)
        Me.lbl_korisnicko_ime.Name = "lbl_korisnicko_ime"
        Me.lbl_korisnicko_ime.Size = New System.Drawing.Size(321, 31)
        Me.lbl_korisnicko_ime.TabIndex = 3
        Me.lbl_korisnicko_ime.Text = "x Korisnicko ime:"
        Me.lbl_korisnicko_ime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat2
        '
        Me.lbl_stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat2.Location = New System.Drawing.Point(53, 201)
        Me.lbl_stat2.Name = "lbl_stat2"
        Me.lbl_stat2.Size = New System.Drawing.Size(160, 31)
        Me.lbl_stat2.TabIndex = 4
        Me.lbl_stat2.Text = "x Lozinka:"
        Me.lbl_stat2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(53, 169)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(160, 31)
        Me.lbl_stat1.TabIndex = 2
        Me.lbl_stat1.Text = "x Korisnicko ime:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Lozinka
        '
        Me.UltraButton_Lozinka.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Lozinka.Appearance = Appearance1
        Me.UltraButton_Lozinka.Location = New System.Drawing.Point(142, 350)
        Me.UltraButton_Lozinka.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UltraButton_Lozinka.Name = "UltraButton_Lozinka"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Lozinka.PressedAppearance = Appearance2
        Me.UltraButton_Lozinka.Size = New System.Drawing.Size(129, 72)
        Me.UltraButton_Lozinka.TabIndex = 11
        Me.UltraButton_Lozinka.Text = "xDefinicija lozinke"
        Me.UltraButton_Lozinka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Korisnicko_Ime
        '
        Me.UltraButton_Korisnicko_Ime.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Korisnicko_Ime.Appearance = Appearance3
        Me.UltraButton_Korisnicko_Ime.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.UltraButton_Korisnicko_Ime.Location = New System.Drawing.Point(8, 350)
        Me.UltraButton_Korisnicko_Ime.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UltraButton_Korisnicko_Ime.Name = "UltraButton_Korisnicko_Ime"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Korisnicko_Ime.PressedAppearance = Appearance4
        Me.UltraButton_Korisnicko_Ime.Size = New System.Drawing.Size(129, 72)
        Me.UltraButton_Korisnicko_Ime.TabIndex = 10
        Me.UltraButton_Korisnicko_Ime.Text = "xDefinicija korisnickog imena"
        Me.UltraButton_Korisnicko_Ime.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(5, 4)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(343, 64)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x MOJ E RACUN"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'picbox
        '
        Me.picbox.Image = CType(resources.GetObject("picbox.Image"), System.Drawing.Image)
        Me.picbox.Location = New System.Drawing.Point(349, 4)
        Me.picbox.Name = "picbox"
        Me.picbox.Size = New System.Drawing.Size(190, 64)
        Me.picbox.TabIndex = 270
        Me.picbox.TabStop = False
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(4, 69)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(534, 76)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "x Blue POS sadrzi integrirani eRacun modul koji pruza mogucnost slanja eRačuna ko" & _
    "risteci servis moj-ERacun."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 404)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(548, 26)
        Me.lbl_F_options_2.TabIndex = 8
        Me.lbl_F_options_2.Text = "x F6 - Definicija lozinke    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 378)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(548, 26)
        Me.lbl_F_options_1.TabIndex = 9
        Me.lbl_F_options_1.Text = "x F4 - Definicija korisnickog imena"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.Image = resources.GetObject("Appearance5.Image")
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance5
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(410, 350)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(129, 72)
        Me.UltraButton_Cancel.TabIndex = 13
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_email
        '
        Me.lbl_email.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_email.ForeColor = System.Drawing.Color.White
        Me.lbl_email.Location = New System.Drawing.Point(217, 266)
        Me.lbl_email.Name = "lbl_email"
        Me.lbl_email.Size = New System.Drawing.Size(321, 31)
        Me.lbl_email.TabIndex = 7
        Me.lbl_email.Text = "x test@test.hr"
        Me.lbl_email.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(53, 266)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(160, 31)
        Me.lbl_stat3.TabIndex = 6
        Me.lbl_stat3.Text = "x Email:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Email
        '
        Me.UltraButton_Email.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Email.Appearance = Appearance7
        Me.UltraButton_Email.Location = New System.Drawing.Point(276, 350)
        Me.UltraButton_Email.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UltraButton_Email.Name = "UltraButton_Email"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Email.PressedAppearance = Appearance8
        Me.UltraButton_Email.Size = New System.Drawing.Size(129, 72)
        Me.UltraButton_Email.TabIndex = 12
        Me.UltraButton_Email.Text = "xDefinicija EMaila"
        Me.UltraButton_Email.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Service_Pod_ExtSus_ERACUN_MOJ_E_RACUN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(548, 431)
        Me.Controls.Add(Me.UltraButton_Email)
        Me.Controls.Add(Me.lbl_email)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_lozinka)
        Me.Controls.Add(Me.lbl_korisnicko_ime)
        Me.Controls.Add(Me.lbl_stat2)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.UltraButton_Lozinka)
        Me.Controls.Add(Me.UltraButton_Korisnicko_Ime)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.picbox)
        Me.Controls.Add(Me.lbl_description)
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
        Me.Name = "frm_Service_Pod_ExtSus_ERACUN_MOJ_E_RACUN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_ExtSus_ERACUN_MOJ_E_RACUN"
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_lozinka As System.Windows.Forms.Label
    Friend WithEvents lbl_korisnicko_ime As System.Windows.Forms.Label
    Friend WithEvents lbl_stat2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Lozinka As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Korisnicko_Ime As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents picbox As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_email As System.Windows.Forms.Label
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Email As Infragistics.Win.Misc.UltraButton
End Class
