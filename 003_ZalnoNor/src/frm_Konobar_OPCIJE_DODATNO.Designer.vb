<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_OPCIJE_DODATNO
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
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_OPCIJE_DODATNO))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_Option_NAKNADNA_FISKALIZACIJA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_EXIT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_KALENDAR = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_STATUS_FISKALIZACIJE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_O_PROGRAMU = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_SISTEMSKI_POPUST = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_TVRTKE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_DNEVNI_POLOG = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_OSOBE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_ARTIKLI = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'btn_Option_NAKNADNA_FISKALIZACIJA
        '
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.AcceptsFocus = False
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.AccessibleDescription = ""
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.Appearance = Appearance9
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.Location = New System.Drawing.Point(10, 250)
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.Name = "btn_Option_NAKNADNA_FISKALIZACIJA"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.PressedAppearance = Appearance1
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.Size = New System.Drawing.Size(356, 54)
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.TabIndex = 4
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.Text = "X Naknadna fiskalizacija"
        Me.btn_Option_NAKNADNA_FISKALIZACIJA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_EXIT
        '
        Me.btn_Option_EXIT.AcceptsFocus = False
        Me.btn_Option_EXIT.AccessibleDescription = ""
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_Option_EXIT.Appearance = Appearance2
        Me.btn_Option_EXIT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_EXIT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_EXIT.Location = New System.Drawing.Point(10, 550)
        Me.btn_Option_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Option_EXIT.Name = "btn_Option_EXIT"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_EXIT.PressedAppearance = Appearance3
        Me.btn_Option_EXIT.Size = New System.Drawing.Size(356, 54)
        Me.btn_Option_EXIT.TabIndex = 9
        Me.btn_Option_EXIT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_KALENDAR
        '
        Me.btn_Option_KALENDAR.AcceptsFocus = False
        Me.btn_Option_KALENDAR.AccessibleDescription = ""
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Me.btn_Option_KALENDAR.Appearance = Appearance4
        Me.btn_Option_KALENDAR.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_KALENDAR.Location = New System.Drawing.Point(10, 430)
        Me.btn_Option_KALENDAR.Name = "btn_Option_KALENDAR"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_KALENDAR.PressedAppearance = Appearance5
        Me.btn_Option_KALENDAR.Size = New System.Drawing.Size(356, 54)
        Me.btn_Option_KALENDAR.TabIndex = 7
        Me.btn_Option_KALENDAR.Text = "X Kalendar"
        Me.btn_Option_KALENDAR.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_STATUS_FISKALIZACIJE
        '
        Me.btn_Option_STATUS_FISKALIZACIJE.AcceptsFocus = False
        Me.btn_Option_STATUS_FISKALIZACIJE.AccessibleDescription = ""
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btn_Option_STATUS_FISKALIZACIJE.Appearance = Appearance6
        Me.btn_Option_STATUS_FISKALIZACIJE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_STATUS_FISKALIZACIJE.Location = New System.Drawing.Point(10, 190)
        Me.btn_Option_STATUS_FISKALIZACIJE.Name = "btn_Option_STATUS_FISKALIZACIJE"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_STATUS_FISKALIZACIJE.PressedAppearance = Appearance7
        Me.btn_Option_STATUS_FISKALIZACIJE.Size = New System.Drawing.Size(356, 54)
        Me.btn_Option_STATUS_FISKALIZACIJE.TabIndex = 3
        Me.btn_Option_STATUS_FISKALIZACIJE.Text = "X Status fiskalizacije"
        Me.btn_Option_STATUS_FISKALIZACIJE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_O_PROGRAMU
        '
        Me.btn_Option_O_PROGRAMU.AcceptsFocus = False
        Me.btn_Option_O_PROGRAMU.AccessibleDescription = ""
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.btn_Option_O_PROGRAMU.Appearance = Appearance8
        Me.btn_Option_O_PROGRAMU.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_O_PROGRAMU.Location = New System.Drawing.Point(10, 490)
        Me.btn_Option_O_PROGRAMU.Name = "btn_Option_O_PROGRAMU"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_O_PROGRAMU.PressedAppearance = Appearance10
        Me.btn_Option_O_PROGRAMU.Size = New System.Drawing.Size(356, 54)
        Me.btn_Option_O_PROGRAMU.TabIndex = 8
        Me.btn_Option_O_PROGRAMU.Text = "X O programu"
        Me.btn_Option_O_PROGRAMU.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_SISTEMSKI_POPUST
        '
        Me.btn_Option_SISTEMSKI_POPUST.AcceptsFocus = False
        Me.btn_Option_SISTEMSKI_POPUST.AccessibleDescription = ""
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.btn_Option_SISTEMSKI_POPUST.Appearance = Appearance11
        Me.btn_Option_SISTEMSKI_POPUST.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_SISTEMSKI_POPUST.Location = New System.Drawing.Point(10, 370)
        Me.btn_Option_SISTEMSKI_POPUST.Name = "btn_Option_SISTEMSKI_POPUST"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_SISTEMSKI_POPUST.PressedAppearance = Appearance12
        Me.btn_Option_SISTEMSKI_POPUST.Size = New System.Drawing.Size(356, 54)
        Me.btn_Option_SISTEMSKI_POPUST.TabIndex = 6
        Me.btn_Option_SISTEMSKI_POPUST.Text = "X Sistemski popust"
        Me.btn_Option_SISTEMSKI_POPUST.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_TVRTKE
        '
        Me.btn_Option_TVRTKE.AcceptsFocus = False
        Me.btn_Option_TVRTKE.AccessibleDescription = ""
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Me.btn_Option_TVRTKE.Appearance = Appearance13
        Me.btn_Option_TVRTKE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_TVRTKE.Location = New System.Drawing.Point(10, 10)
        Me.btn_Option_TVRTKE.Name = "btn_Option_TVRTKE"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_TVRTKE.PressedAppearance = Appearance14
        Me.btn_Option_TVRTKE.Size = New System.Drawing.Size(356, 54)
        Me.btn_Option_TVRTKE.TabIndex = 0
        Me.btn_Option_TVRTKE.Text = "X Lista tvrtki"
        Me.btn_Option_TVRTKE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_DNEVNI_POLOG
        '
        Me.btn_Option_DNEVNI_POLOG.AcceptsFocus = False
        Me.btn_Option_DNEVNI_POLOG.AccessibleDescription = ""
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.Image = CType(resources.GetObject("Appearance107.Image"), Object)
        Me.btn_Option_DNEVNI_POLOG.Appearance = Appearance15
        Me.btn_Option_DNEVNI_POLOG.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_DNEVNI_POLOG.Location = New System.Drawing.Point(10, 310)
        Me.btn_Option_DNEVNI_POLOG.Name = "btn_Option_DNEVNI_POLOG"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_DNEVNI_POLOG.PressedAppearance = Appearance16
        Me.btn_Option_DNEVNI_POLOG.Size = New System.Drawing.Size(356, 54)
        Me.btn_Option_DNEVNI_POLOG.TabIndex = 5
        Me.btn_Option_DNEVNI_POLOG.Text = "X Dnevni polozi"
        Me.btn_Option_DNEVNI_POLOG.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_OSOBE
        '
        Me.btn_Option_OSOBE.AcceptsFocus = False
        Me.btn_Option_OSOBE.AccessibleDescription = ""
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Me.btn_Option_OSOBE.Appearance = Appearance17
        Me.btn_Option_OSOBE.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_OSOBE.Location = New System.Drawing.Point(10, 70)
        Me.btn_Option_OSOBE.Name = "btn_Option_OSOBE"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_OSOBE.PressedAppearance = Appearance18
        Me.btn_Option_OSOBE.Size = New System.Drawing.Size(356, 54)
        Me.btn_Option_OSOBE.TabIndex = 1
        Me.btn_Option_OSOBE.Text = "X Lista osoba"
        Me.btn_Option_OSOBE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_ARTIKLI
        '
        Me.btn_Option_ARTIKLI.AcceptsFocus = False
        Me.btn_Option_ARTIKLI.AccessibleDescription = ""
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.btn_Option_ARTIKLI.Appearance = Appearance19
        Me.btn_Option_ARTIKLI.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_ARTIKLI.Location = New System.Drawing.Point(10, 130)
        Me.btn_Option_ARTIKLI.Name = "btn_Option_ARTIKLI"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_ARTIKLI.PressedAppearance = Appearance20
        Me.btn_Option_ARTIKLI.Size = New System.Drawing.Size(356, 54)
        Me.btn_Option_ARTIKLI.TabIndex = 2
        Me.btn_Option_ARTIKLI.Text = "X Lista artikala"
        Me.btn_Option_ARTIKLI.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Konobar_OPCIJE_DODATNO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(375, 611)
        Me.Controls.Add(Me.btn_Option_ARTIKLI)
        Me.Controls.Add(Me.btn_Option_OSOBE)
        Me.Controls.Add(Me.btn_Option_DNEVNI_POLOG)
        Me.Controls.Add(Me.btn_Option_TVRTKE)
        Me.Controls.Add(Me.btn_Option_SISTEMSKI_POPUST)
        Me.Controls.Add(Me.btn_Option_O_PROGRAMU)
        Me.Controls.Add(Me.btn_Option_NAKNADNA_FISKALIZACIJA)
        Me.Controls.Add(Me.btn_Option_EXIT)
        Me.Controls.Add(Me.btn_Option_KALENDAR)
        Me.Controls.Add(Me.btn_Option_STATUS_FISKALIZACIJE)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_OPCIJE_DODATNO"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_OPCIJE_DODATNO"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Option_NAKNADNA_FISKALIZACIJA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_EXIT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_KALENDAR As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_STATUS_FISKALIZACIJE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_O_PROGRAMU As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_SISTEMSKI_POPUST As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_TVRTKE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_DNEVNI_POLOG As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_OSOBE As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_ARTIKLI As Infragistics.Win.Misc.UltraButton
End Class
