<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraButton_Pocetna_sifra = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Ukljuci_Iskljuci = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_pocetna_sifra_artikla = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_zavrsna_sifra_artikla = New System.Windows.Forms.Label()
        Me.lbl_Opcija_filtriranih_artikala = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.picbox = New System.Windows.Forms.PictureBox()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.UltraButton_Zavrsna_sifra = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraButton_Pocetna_sifra
        '
        Me.UltraButton_Pocetna_sifra.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Pocetna_sifra.Appearance = Appearance4
        Me.UltraButton_Pocetna_sifra.Location = New System.Drawing.Point(139, 288)
        Me.UltraButton_Pocetna_sifra.Name = "UltraButton_Pocetna_sifra"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Pocetna_sifra.PressedAppearance = Appearance11
        Me.UltraButton_Pocetna_sifra.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Pocetna_sifra.TabIndex = 11
        Me.UltraButton_Pocetna_sifra.Text = "xPocetna sifra"
        Me.UltraButton_Pocetna_sifra.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Ukljuci_Iskljuci
        '
        Me.UltraButton_Ukljuci_Iskljuci.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ukljuci_Iskljuci.Appearance = Appearance5
        Me.UltraButton_Ukljuci_Iskljuci.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Ukljuci_Iskljuci.Location = New System.Drawing.Point(7, 288)
        Me.UltraButton_Ukljuci_Iskljuci.Name = "UltraButton_Ukljuci_Iskljuci"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Ukljuci_Iskljuci.PressedAppearance = Appearance12
        Me.UltraButton_Ukljuci_Iskljuci.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Ukljuci_Iskljuci.TabIndex = 10
        Me.UltraButton_Ukljuci_Iskljuci.Text = "x Ukljuci / Iskljuci opciju"
        Me.UltraButton_Ukljuci_Iskljuci.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        Appearance6.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance6
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(403, 288)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance1
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Cancel.TabIndex = 13
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_pocetna_sifra_artikla
        '
        Me.lbl_pocetna_sifra_artikla.AutoEllipsis = True
        Me.lbl_pocetna_sifra_artikla.ForeColor = System.Drawing.Color.White
        Me.lbl_pocetna_sifra_artikla.Location = New System.Drawing.Point(246, 213)
        Me.lbl_pocetna_sifra_artikla.Name = "lbl_pocetna_sifra_artikla"
        Me.lbl_pocetna_sifra_artikla.Size = New System.Drawing.Size(278, 25)
        Me.lbl_pocetna_sifra_artikla.TabIndex = 6
        Me.lbl_pocetna_sifra_artikla.Text = "x 1"
        Me.lbl_pocetna_sifra_artikla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(6, 213)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(239, 25)
        Me.lbl_stat_2.TabIndex = 3
        Me.lbl_stat_2.Text = "x Pocetna sifra artikla:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_zavrsna_sifra_artikla
        '
        Me.lbl_zavrsna_sifra_artikla.AutoEllipsis = True
        Me.lbl_zavrsna_sifra_artikla.ForeColor = System.Drawing.Color.White
        Me.lbl_zavrsna_sifra_artikla.Location = New System.Drawing.Point(246, 239)
        Me.lbl_zavrsna_sifra_artikla.Name = "lbl_zavrsna_sifra_artikla"
        Me.lbl_zavrsna_sifra_artikla.Size = New System.Drawing.Size(278, 25)
        Me.lbl_zavrsna_sifra_artikla.TabIndex = 7
        Me.lbl_zavrsna_sifra_artikla.Text = "x 2"
        Me.lbl_zavrsna_sifra_artikla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Opcija_filtriranih_artikala
        '
        Me.lbl_Opcija_filtriranih_artikala.AutoEllipsis = True
        Me.lbl_Opcija_filtriranih_artikala.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Opcija_filtriranih_artikala.ForeColor = System.Drawing.Color.SpringGreen
        Me.lbl_Opcija_filtriranih_artikala.Location = New System.Drawing.Point(246, 174)
        Me.lbl_Opcija_filtriranih_artikala.Name = "lbl_Opcija_filtriranih_artikala"
        Me.lbl_Opcija_filtriranih_artikala.Size = New System.Drawing.Size(278, 38)
        Me.lbl_Opcija_filtriranih_artikala.TabIndex = 5
        Me.lbl_Opcija_filtriranih_artikala.Text = "x DA"
        Me.lbl_Opcija_filtriranih_artikala.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(6, 239)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(239, 25)
        Me.lbl_stat_3.TabIndex = 4
        Me.lbl_stat_3.Text = "x Zavrsna sifra artikla:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(6, 174)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(239, 38)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "x Opcija filtriranih artikala:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picbox
        '
        Me.picbox.Image = CType(resources.GetObject("picbox.Image"), System.Drawing.Image)
        Me.picbox.Location = New System.Drawing.Point(396, 44)
        Me.picbox.Name = "picbox"
        Me.picbox.Size = New System.Drawing.Size(128, 128)
        Me.picbox.TabIndex = 175
        Me.picbox.TabStop = False
        '
        'lbl_description
        '
        Me.lbl_description.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(7, 44)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(383, 128)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "X ZalnoNor pruza opciju izdavanja racuna koristeci samo artikle cija je sifra uno" &
    "tar definiranog intervala. Ostali artikli nisu dostupni u konobarskom dijelu."
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 340)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(536, 26)
        Me.lab_F_options_2.TabIndex = 8
        Me.lab_F_options_2.Text = "x F6 - Pocetna sifra    F9-Zavrsna sifra    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Zavrsna_sifra
        '
        Me.UltraButton_Zavrsna_sifra.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Zavrsna_sifra.Appearance = Appearance7
        Me.UltraButton_Zavrsna_sifra.Location = New System.Drawing.Point(271, 288)
        Me.UltraButton_Zavrsna_sifra.Name = "UltraButton_Zavrsna_sifra"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Zavrsna_sifra.PressedAppearance = Appearance13
        Me.UltraButton_Zavrsna_sifra.Size = New System.Drawing.Size(126, 72)
        Me.UltraButton_Zavrsna_sifra.TabIndex = 12
        Me.UltraButton_Zavrsna_sifra.Text = "xZavrsna sifra"
        Me.UltraButton_Zavrsna_sifra.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 314)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(536, 26)
        Me.lab_F_options_1.TabIndex = 9
        Me.lab_F_options_1.Text = "x F3 - Ukljuc i /iskljuci opciju"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(10, 3)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(518, 38)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "x FILTRIRANA LISTA ARTIKALA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(536, 365)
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
        Me.Controls.Add(Me.picbox)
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
        Me.Name = "frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Pod_Dod_ARTIKLI_FILTRIRANI"
        CType(Me.picbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraButton_Pocetna_sifra As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Ukljuci_Iskljuci As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_pocetna_sifra_artikla As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_zavrsna_sifra_artikla As System.Windows.Forms.Label
    Friend WithEvents lbl_Opcija_filtriranih_artikala As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents picbox As System.Windows.Forms.PictureBox
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Zavrsna_sifra As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
End Class
