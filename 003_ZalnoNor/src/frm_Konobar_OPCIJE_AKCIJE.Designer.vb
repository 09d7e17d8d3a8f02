<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Konobar_OPCIJE_AKCIJE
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
        Dim Appearance107 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Konobar_OPCIJE_AKCIJE))
        Dim Appearance95 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.btn_Option_NAPOMENA_ZA_RACUN = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_EXIT = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_POPUST_NA_RACUN = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_UKUPNA_CIJENA_RACUNA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN = New Infragistics.Win.Misc.UltraButton()
        Me.SuspendLayout()
        '
        'btn_Option_NAPOMENA_ZA_RACUN
        '
        Me.btn_Option_NAPOMENA_ZA_RACUN.AcceptsFocus = False
        Me.btn_Option_NAPOMENA_ZA_RACUN.AccessibleDescription = ""
        Appearance107.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance107.Image = CType(resources.GetObject("Appearance107.Image"), Object)
        Me.btn_Option_NAPOMENA_ZA_RACUN.Appearance = Appearance107
        Me.btn_Option_NAPOMENA_ZA_RACUN.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_NAPOMENA_ZA_RACUN.Location = New System.Drawing.Point(10, 10)
        Me.btn_Option_NAPOMENA_ZA_RACUN.Name = "btn_Option_NAPOMENA_ZA_RACUN"
        Appearance95.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_NAPOMENA_ZA_RACUN.PressedAppearance = Appearance95
        Me.btn_Option_NAPOMENA_ZA_RACUN.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_NAPOMENA_ZA_RACUN.TabIndex = 0
        Me.btn_Option_NAPOMENA_ZA_RACUN.Text = "X Napomena za račun"
        Me.btn_Option_NAPOMENA_ZA_RACUN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_UCITAVANJE_POPUSTIH_CIJENA
        '
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.AcceptsFocus = False
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.AccessibleDescription = ""
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.Appearance = Appearance1
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.Location = New System.Drawing.Point(10, 170)
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.Name = "btn_Option_UCITAVANJE_POPUSTIH_CIJENA"
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.PressedAppearance = Appearance67
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.TabIndex = 2
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.Text = "X Učitavanje popustnih cijena"
        Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL
        '
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.AcceptsFocus = False
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.AccessibleDescription = ""
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.Appearance = Appearance7
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.Location = New System.Drawing.Point(10, 490)
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.Name = "btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL"
        Appearance71.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.PressedAppearance = Appearance71
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.TabIndex = 6
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.Text = "X Prebacivanje stavki na drugi stol"
        Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_IZMJENA_STOLA_ZA_RACUN
        '
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.AcceptsFocus = False
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.AccessibleDescription = ""
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.Appearance = Appearance5
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.Location = New System.Drawing.Point(10, 410)
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.Name = "btn_Option_IZMJENA_STOLA_ZA_RACUN"
        Appearance69.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.PressedAppearance = Appearance69
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.TabIndex = 5
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.Text = "X Izmjena stola za račun"
        Me.btn_Option_IZMJENA_STOLA_ZA_RACUN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_EXIT
        '
        Me.btn_Option_EXIT.AcceptsFocus = False
        Me.btn_Option_EXIT.AccessibleDescription = ""
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance20.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance20.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_Option_EXIT.Appearance = Appearance20
        Me.btn_Option_EXIT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Option_EXIT.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_EXIT.Location = New System.Drawing.Point(10, 570)
        Me.btn_Option_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Option_EXIT.Name = "btn_Option_EXIT"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_EXIT.PressedAppearance = Appearance21
        Me.btn_Option_EXIT.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_EXIT.TabIndex = 7
        Me.btn_Option_EXIT.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_POPUST_NA_RACUN
        '
        Me.btn_Option_POPUST_NA_RACUN.AcceptsFocus = False
        Me.btn_Option_POPUST_NA_RACUN.AccessibleDescription = ""
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.Image = CType(resources.GetObject("Appearance39.Image"), Object)
        Me.btn_Option_POPUST_NA_RACUN.Appearance = Appearance39
        Me.btn_Option_POPUST_NA_RACUN.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_POPUST_NA_RACUN.Location = New System.Drawing.Point(10, 90)
        Me.btn_Option_POPUST_NA_RACUN.Name = "btn_Option_POPUST_NA_RACUN"
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_POPUST_NA_RACUN.PressedAppearance = Appearance73
        Me.btn_Option_POPUST_NA_RACUN.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_POPUST_NA_RACUN.TabIndex = 1
        Me.btn_Option_POPUST_NA_RACUN.Text = "X Popust na racun"
        Me.btn_Option_POPUST_NA_RACUN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_UKUPNA_CIJENA_RACUNA
        '
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.AcceptsFocus = False
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.AccessibleDescription = ""
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.Appearance = Appearance15
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.Location = New System.Drawing.Point(10, 250)
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.Name = "btn_Option_UKUPNA_CIJENA_RACUNA"
        Appearance75.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.PressedAppearance = Appearance75
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.TabIndex = 3
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.Text = "X Ukupna cijena računa"
        Me.btn_Option_UKUPNA_CIJENA_RACUNA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_Option_IZMJENA_KONOBARA_ZA_RACUN
        '
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.AcceptsFocus = False
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.AccessibleDescription = ""
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.Appearance = Appearance3
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.ImageSize = New System.Drawing.Size(48, 48)
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.Location = New System.Drawing.Point(10, 330)
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.Name = "btn_Option_IZMJENA_KONOBARA_ZA_RACUN"
        Appearance77.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.PressedAppearance = Appearance77
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.Size = New System.Drawing.Size(356, 74)
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.TabIndex = 4
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.Text = "X Izmjena konobara za račun"
        Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Konobar_OPCIJE_AKCIJE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(376, 654)
        Me.Controls.Add(Me.btn_Option_IZMJENA_KONOBARA_ZA_RACUN)
        Me.Controls.Add(Me.btn_Option_POPUST_NA_RACUN)
        Me.Controls.Add(Me.btn_Option_EXIT)
        Me.Controls.Add(Me.btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL)
        Me.Controls.Add(Me.btn_Option_IZMJENA_STOLA_ZA_RACUN)
        Me.Controls.Add(Me.btn_Option_NAPOMENA_ZA_RACUN)
        Me.Controls.Add(Me.btn_Option_UCITAVANJE_POPUSTIH_CIJENA)
        Me.Controls.Add(Me.btn_Option_UKUPNA_CIJENA_RACUNA)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Konobar_OPCIJE_AKCIJE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Konobar_OPCIJE_AKCIJE"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Option_NAPOMENA_ZA_RACUN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_UCITAVANJE_POPUSTIH_CIJENA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_PREBACIVANJE_STAVKI_NA_DRUGI_STOL As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_IZMJENA_STOLA_ZA_RACUN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_EXIT As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_POPUST_NA_RACUN As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_UKUPNA_CIJENA_RACUNA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents btn_Option_IZMJENA_KONOBARA_ZA_RACUN As Infragistics.Win.Misc.UltraButton
End Class
