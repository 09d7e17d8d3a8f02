<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI_PLACANJE_ZAKLJUCAK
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
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI_PLACANJE_ZAKLJUCAK))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.UltraButton_Zavrsna_sifra = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Pocetna_sifra = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Ukljuci_Iskljuci = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_pocetna_sifra_artikla = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_zavrsna_sifra_artikla = New System.Windows.Forms.Label()
        Me.lbl_Opcija_filtriranih_artikala = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(14, 7)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(550, 109)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x FILTRIRANA LISTA ARTIKALA ZABRANE ZAKLJUČKA RAČUNA ZA SPECIFIČNO PLAĆANJE"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Zavrsna_sifra
        '
        Me.UltraButton_Zavrsna_sifra.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Zavrsna_sifra.Appearance = Appearance1
        Me.UltraButton_Zavrsna_sifra.Location = New System.Drawing.Point(272, 397)
        Me.UltraButton_Zavrsna_sifra.Name = "UltraButton_Zavrsna_sifra"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Zavrsna_sifra.PressedAppearance = Appearance2
        Me.UltraButton_Zavrsna_sifra.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Zavrsna_sifra.TabIndex = 12
        Me.UltraButton_Zavrsna_sifra.Text = "xZavrsna sifra"
        Me.UltraButton_Zavrsna_sifra.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Pocetna_sifra
        '
        Me.UltraButton_Pocetna_sifra.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Pocetna_sifra.Appearance = Appearance3
        Me.UltraButton_Pocetna_sifra.Location = New System.Drawing.Point(140, 397)
        Me.UltraButton_Pocetna_sifra.Name = "UltraButton_Pocetna_sifra"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Pocetna_sifra.PressedAppearance = Appearance5
        Me.UltraButton_Pocetna_sifra.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Pocetna_sifra.TabIndex = 11
        Me.UltraButton_Pocetna_sifra.Text = "xPocetna sifra"
        Me.UltraButton_Pocetna_sifra.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Ukljuci_Iskljuci
        '
        Me.UltraButton_Ukljuci_Iskljuci.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ukljuci_Iskljuci.Appearance = Appearance6
        Me.UltraButton_Ukljuci_Iskljuci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Ukljuci_Iskljuci.Location = New System.Drawing.Point(8, 397)
        Me.UltraButton_Ukljuci_Iskljuci.Name = "UltraButton_Ukljuci_Iskljuci"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ukljuci_Iskljuci.PressedAppearance = Appearance7
        Me.UltraButton_Ukljuci_Iskljuci.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Ukljuci_Iskljuci.TabIndex = 10
        Me.UltraButton_Ukljuci_Iskljuci.Text = "x Ukljuci / Iskljuci opciju"
        Me.UltraButton_Ukljuci_Iskljuci.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.White
        Appearance4.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance4.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance4.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance4
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(404, 397)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(163, 72)
        Me.UltraButton_Cancel.TabIndex = 13
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_pocetna_sifra_artikla
        '
        Me.lbl_pocetna_sifra_artikla.AutoEllipsis = True
        Me.lbl_pocetna_sifra_artikla.ForeColor = System.Drawing.Color.White
        Me.lbl_pocetna_sifra_artikla.Location = New System.Drawing.Point(309, 294)
        Me.lbl_pocetna_sifra_artikla.Name = "lbl_pocetna_sifra_artikla"
        Me.lbl_pocetna_sifra_artikla.Size = New System.Drawing.Size(225, 25)
        Me.lbl_pocetna_sifra_artikla.TabIndex = 5
        Me.lbl_pocetna_sifra_artikla.Text = "x 1"
        Me.lbl_pocetna_sifra_artikla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(69, 294)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(239, 25)
        Me.lbl_stat_2.TabIndex = 4
        Me.lbl_stat_2.Text = "x Pocetna sifra artikla:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_zavrsna_sifra_artikla
        '
        Me.lbl_zavrsna_sifra_artikla.AutoEllipsis = True
        Me.lbl_zavrsna_sifra_artikla.ForeColor = System.Drawing.Color.White
        Me.lbl_zavrsna_sifra_artikla.Location = New System.Drawing.Point(309, 320)
        Me.lbl_zavrsna_sifra_artikla.Name = "lbl_zavrsna_sifra_artikla"
        Me.lbl_zavrsna_sifra_artikla.Size = New System.Drawing.Size(225, 25)
        Me.lbl_zavrsna_sifra_artikla.TabIndex = 7
        Me.lbl_zavrsna_sifra_artikla.Text = "x 2"
        Me.lbl_zavrsna_sifra_artikla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Opcija_filtriranih_artikala
        '
        Me.lbl_Opcija_filtriranih_artikala.AutoEllipsis = True
        Me.lbl_Opcija_filtriranih_artikala.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Opcija_filtriranih_artikala.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbl_Opcija_filtriranih_artikala.Location = New System.Drawing.Point(14, 253)
        Me.lbl_Opcija_filtriranih_artikala.Name = "lbl_Opcija_filtriranih_artikala"
        Me.lbl_Opcija_filtriranih_artikala.Size = New System.Drawing.Size(550, 38)
        Me.lbl_Opcija_filtriranih_artikala.TabIndex = 3
        Me.lbl_Opcija_filtriranih_artikala.Text = "x DA"
        Me.lbl_Opcija_filtriranih_artikala.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(69, 320)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(239, 25)
        Me.lbl_stat_3.TabIndex = 6
        Me.lbl_stat_3.Text = "x Zavrsna sifra artikla:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(14, 214)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(550, 38)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "x Opcija ukljucena za vrstu placanja:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(14, 117)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(550, 93)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "X Blue POS pruza opciju zabrane zakljucka racuna za specificnu vrstu placanja i t" & _
    "o samo za one artikle cija je sifra unutar predefinirane pocetne i zavrsne sifre" & _
    "."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(1, 423)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(574, 26)
        Me.lab_F_options_1.TabIndex = 9
        Me.lab_F_options_1.Text = "x F3 - Ukljuc i /iskljuci opciju"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(1, 449)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(574, 26)
        Me.lab_F_options_2.TabIndex = 8
        Me.lab_F_options_2.Text = "x F6 - Pocetna sifra    F9-Zavrsna sifra    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI_PLACANJE_ZAKLJUCAK
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(575, 475)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.UltraButton_Zavrsna_sifra)
        Me.Controls.Add(Me.UltraButton_Pocetna_sifra)
        Me.Controls.Add(Me.UltraButton_Ukljuci_Iskljuci)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_pocetna_sifra_artikla)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_zavrsna_sifra_artikla)
        Me.Controls.Add(Me.lbl_Opcija_filtriranih_artikala)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI_PLACANJE_ZAKLJUCAK"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI_PLACANJE_ZAKLJUCAK"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Zavrsna_sifra As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Pocetna_sifra As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Ukljuci_Iskljuci As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_pocetna_sifra_artikla As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_zavrsna_sifra_artikla As System.Windows.Forms.Label
    Friend WithEvents lbl_Opcija_filtriranih_artikala As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
End Class
