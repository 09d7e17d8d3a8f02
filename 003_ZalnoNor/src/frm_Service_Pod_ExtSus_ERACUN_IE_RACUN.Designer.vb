<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_ExtSus_ERACUN_IE_RACUN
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
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_ExtSus_ERACUN_IE_RACUN))
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_email = New System.Windows.Forms.Label()
        Me.lbl_stat3 = New System.Windows.Forms.Label()
        Me.UltraButton_Email = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_token = New System.Windows.Forms.Label()
        Me.lbl_stat1 = New System.Windows.Forms.Label()
        Me.UltraButton_Token = New Infragistics.Win.Misc.UltraButton()
        Me.picbox = New System.Windows.Forms.PictureBox()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.White
        Appearance18.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance18.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance18.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance18
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(349, 328)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance47
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(144, 72)
        Me.UltraButton_Cancel.TabIndex = 9
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_email
        '
        Me.lbl_email.AutoEllipsis = True
        Me.lbl_email.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_email.ForeColor = System.Drawing.Color.White
        Me.lbl_email.Location = New System.Drawing.Point(98, 253)
        Me.lbl_email.Name = "lbl_email"
        Me.lbl_email.Size = New System.Drawing.Size(402, 31)
        Me.lbl_email.TabIndex = 4
        Me.lbl_email.Text = "x test@test.hr"
        Me.lbl_email.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat3
        '
        Me.lbl_stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat3.Location = New System.Drawing.Point(6, 253)
        Me.lbl_stat3.Name = "lbl_stat3"
        Me.lbl_stat3.Size = New System.Drawing.Size(91, 31)
        Me.lbl_stat3.TabIndex = 3
        Me.lbl_stat3.Text = "x Email:"
        Me.lbl_stat3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Email
        '
        Me.UltraButton_Email.AcceptsFocus = False
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Email.Appearance = Appearance28
        Me.UltraButton_Email.Location = New System.Drawing.Point(179, 328)
        Me.UltraButton_Email.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UltraButton_Email.Name = "UltraButton_Email"
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Email.PressedAppearance = Appearance48
        Me.UltraButton_Email.Size = New System.Drawing.Size(165, 72)
        Me.UltraButton_Email.TabIndex = 8
        Me.UltraButton_Email.Text = "xEmail"
        Me.UltraButton_Email.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_token
        '
        Me.lbl_token.AutoEllipsis = True
        Me.lbl_token.Font = New System.Drawing.Font("Tahoma", 13.25!, System.Drawing.FontStyle.Bold)
        Me.lbl_token.ForeColor = System.Drawing.Color.White
        Me.lbl_token.Location = New System.Drawing.Point(98, 221)
        Me.lbl_token.Name = "lbl_token"
        Me.lbl_token.Size = New System.Drawing.Size(402, 31)
        Me.lbl_token.TabIndex = 2
        Me.lbl_token.Text = "x Token"
        Me.lbl_token.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat1
        '
        Me.lbl_stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat1.Location = New System.Drawing.Point(6, 221)
        Me.lbl_stat1.Name = "lbl_stat1"
        Me.lbl_stat1.Size = New System.Drawing.Size(91, 31)
        Me.lbl_stat1.TabIndex = 1
        Me.lbl_stat1.Text = "x Token:"
        Me.lbl_stat1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Token
        '
        Me.UltraButton_Token.AcceptsFocus = False
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Token.Appearance = Appearance32
        Me.UltraButton_Token.Location = New System.Drawing.Point(7, 328)
        Me.UltraButton_Token.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UltraButton_Token.Name = "UltraButton_Token"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Token.PressedAppearance = Appearance19
        Me.UltraButton_Token.Size = New System.Drawing.Size(165, 72)
        Me.UltraButton_Token.TabIndex = 7
        Me.UltraButton_Token.Text = "xToken"
        Me.UltraButton_Token.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'picbox
        '
        Me.picbox.Image = CType(resources.GetObject("picbox.Image"), System.Drawing.Image)
        Me.picbox.Location = New System.Drawing.Point(0, -1)
        Me.picbox.Name = "picbox"
        Me.picbox.Size = New System.Drawing.Size(500, 150)
        Me.picbox.TabIndex = 313
        Me.picbox.TabStop = False
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 13.0!)
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(6, 152)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(494, 68)
        Me.lbl_description.TabIndex = 0
        Me.lbl_description.Text = "x ZalnoNor sadrzi integrirani eRacun modul koji pruza mogucnost slanja eRačuna k" & _
    "oristeci servis IE Racun."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 382)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(499, 26)
        Me.lbl_F_options_2.TabIndex = 5
        Me.lbl_F_options_2.Text = "x F6 - Definicija lozinke    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 356)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(499, 26)
        Me.lbl_F_options_1.TabIndex = 6
        Me.lbl_F_options_1.Text = "x F4 - Definicija tokena"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Service_Pod_ExtSus_ERACUN_IE_RACUN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(499, 409)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_Email)
        Me.Controls.Add(Me.UltraButton_Token)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.lbl_email)
        Me.Controls.Add(Me.lbl_stat3)
        Me.Controls.Add(Me.lbl_token)
        Me.Controls.Add(Me.lbl_stat1)
        Me.Controls.Add(Me.picbox)
        Me.Controls.Add(Me.lbl_description)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_ExtSus_ERACUN_IE_RACUN"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_ExtSus_ERACUN_IE_RACUN"
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_email As System.Windows.Forms.Label
    Friend WithEvents lbl_stat3 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Email As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_token As System.Windows.Forms.Label
    Friend WithEvents lbl_stat1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Token As Infragistics.Win.Misc.UltraButton
    Friend WithEvents picbox As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
End Class
