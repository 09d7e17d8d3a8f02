<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TestPodaci_GENERATOR_RACUNA_PROGRESS))
    Me.GroupBox_TrenutniNadnevak = New System.Windows.Forms.GroupBox()
    Me.lbl_tn_progress_current = New System.Windows.Forms.Label()
    Me.Label35 = New System.Windows.Forms.Label()
    Me.lbl_tn_ukupan_iznos = New System.Windows.Forms.Label()
    Me.Label31 = New System.Windows.Forms.Label()
    Me.lbl_tn_br_generiranih_racuna = New System.Windows.Forms.Label()
    Me.Label29 = New System.Windows.Forms.Label()
    Me.lbl_tn_generirani_promet = New System.Windows.Forms.Label()
    Me.Label27 = New System.Windows.Forms.Label()
    Me.lbl_tn_ocekivani_promet = New System.Windows.Forms.Label()
    Me.Label4 = New System.Windows.Forms.Label()
    Me.lbl_tn_nadnevak = New System.Windows.Forms.Label()
    Me.lbl_tn_progress_percent = New System.Windows.Forms.Label()
    Me.ProgressBar_TrenutniNadnevak = New System.Windows.Forms.ProgressBar()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.lbl_dnevni_promet_prosjecni = New System.Windows.Forms.Label()
    Me.lbl_period = New System.Windows.Forms.Label()
    Me.Label25 = New System.Windows.Forms.Label()
    Me.Label24 = New System.Windows.Forms.Label()
    Me.Label23 = New System.Windows.Forms.Label()
    Me.Label22 = New System.Windows.Forms.Label()
    Me.Label21 = New System.Windows.Forms.Label()
    Me.Label20 = New System.Windows.Forms.Label()
    Me.lbl_use_konobar = New System.Windows.Forms.Label()
    Me.lbl_use_narucitelj = New System.Windows.Forms.Label()
    Me.lbl_use_R1R2 = New System.Windows.Forms.Label()
    Me.lbl_use_kasa = New System.Windows.Forms.Label()
    Me.lbl_use_stol = New System.Windows.Forms.Label()
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.lbl_use_komb_placanje = New System.Windows.Forms.Label()
    Me.Label30 = New System.Windows.Forms.Label()
    Me.lbl_paragon_prefix = New System.Windows.Forms.Label()
    Me.Label28 = New System.Windows.Forms.Label()
    Me.lbl_naziv_prostora = New System.Windows.Forms.Label()
    Me.Label19 = New System.Windows.Forms.Label()
    Me.lbl_prijavljenih_paragon_racuna = New System.Windows.Forms.Label()
    Me.lbl_nakn_prijavljenih_racuna = New System.Windows.Forms.Label()
    Me.lbl_post_neprijavljenih_racuna = New System.Windows.Forms.Label()
    Me.Label18 = New System.Windows.Forms.Label()
    Me.Label16 = New System.Windows.Forms.Label()
    Me.Label12 = New System.Windows.Forms.Label()
    Me.lbl_use_popust = New System.Windows.Forms.Label()
    Me.Label14 = New System.Windows.Forms.Label()
    Me.Label7 = New System.Windows.Forms.Label()
    Me.lbl_artikal_6 = New System.Windows.Forms.Label()
    Me.lbl_artikal_5 = New System.Windows.Forms.Label()
    Me.lbl_artikal_4 = New System.Windows.Forms.Label()
    Me.lbl_artikal_3 = New System.Windows.Forms.Label()
    Me.lbl_artikal_2 = New System.Windows.Forms.Label()
    Me.lbl_artikal_1 = New System.Windows.Forms.Label()
    Me.Label11 = New System.Windows.Forms.Label()
    Me.Label9 = New System.Windows.Forms.Label()
    Me.Label8 = New System.Windows.Forms.Label()
    Me.Label3 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.Label1 = New System.Windows.Forms.Label()
    Me.lbl_max_odstupanje_iznosa = New System.Windows.Forms.Label()
    Me.Label10 = New System.Windows.Forms.Label()
    Me.Label6 = New System.Windows.Forms.Label()
    Me.lbl_ukupni_period_promet = New System.Windows.Forms.Label()
    Me.lbl_use_nacin_placanja = New System.Windows.Forms.Label()
    Me.lbl_broj_dana = New System.Windows.Forms.Label()
    Me.Label33 = New System.Windows.Forms.Label()
    Me.Label39 = New System.Windows.Forms.Label()
    Me.lbl_uk_iznos = New System.Windows.Forms.Label()
    Me.GroupBox_UkupniPodaci = New System.Windows.Forms.GroupBox()
    Me.PictureBox_WAIT = New System.Windows.Forms.PictureBox()
    Me.lbl_uk_progress_current = New System.Windows.Forms.Label()
    Me.Label43 = New System.Windows.Forms.Label()
    Me.lbl_uk_broj_racuna = New System.Windows.Forms.Label()
    Me.lbl_uk_progress_percent = New System.Windows.Forms.Label()
    Me.ProgressBar_UukpniPodaci = New System.Windows.Forms.ProgressBar()
    Me.btn_MAIN = New System.Windows.Forms.Button()
    Me.lbl_main = New System.Windows.Forms.Label()
    Me.btn_EXIT = New System.Windows.Forms.Button()
    Me.bw_main = New System.ComponentModel.BackgroundWorker()
    Me.GroupBox_TrenutniNadnevak.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.GroupBox_UkupniPodaci.SuspendLayout()
    CType(Me.PictureBox_WAIT, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'GroupBox_TrenutniNadnevak
    '
    Me.GroupBox_TrenutniNadnevak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.lbl_tn_progress_current)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.Label35)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.lbl_tn_ukupan_iznos)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.Label31)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.lbl_tn_br_generiranih_racuna)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.Label29)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.lbl_tn_generirani_promet)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.Label27)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.lbl_tn_ocekivani_promet)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.Label4)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.lbl_tn_nadnevak)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.lbl_tn_progress_percent)
    Me.GroupBox_TrenutniNadnevak.Controls.Add(Me.ProgressBar_TrenutniNadnevak)
    Me.GroupBox_TrenutniNadnevak.Location = New System.Drawing.Point(8, 364)
    Me.GroupBox_TrenutniNadnevak.Name = "GroupBox_TrenutniNadnevak"
    Me.GroupBox_TrenutniNadnevak.Size = New System.Drawing.Size(661, 150)
    Me.GroupBox_TrenutniNadnevak.TabIndex = 2
    Me.GroupBox_TrenutniNadnevak.TabStop = False
    Me.GroupBox_TrenutniNadnevak.Text = "Trenutni nadnevak"
    '
    'lbl_tn_progress_current
    '
    Me.lbl_tn_progress_current.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_tn_progress_current.Location = New System.Drawing.Point(8, 108)
    Me.lbl_tn_progress_current.Name = "lbl_tn_progress_current"
    Me.lbl_tn_progress_current.Size = New System.Drawing.Size(347, 20)
    Me.lbl_tn_progress_current.TabIndex = 12
    Me.lbl_tn_progress_current.Text = "2109201000012"
    Me.lbl_tn_progress_current.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label35
    '
    Me.Label35.Location = New System.Drawing.Point(316, 59)
    Me.Label35.Name = "Label35"
    Me.Label35.Size = New System.Drawing.Size(338, 16)
    Me.Label35.TabIndex = 10
    Me.Label35.Text = "Ukupan iznos za trenutni nadnevak:"
    Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lbl_tn_ukupan_iznos
    '
    Me.lbl_tn_ukupan_iznos.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_tn_ukupan_iznos.Location = New System.Drawing.Point(316, 76)
    Me.lbl_tn_ukupan_iznos.Name = "lbl_tn_ukupan_iznos"
    Me.lbl_tn_ukupan_iznos.Size = New System.Drawing.Size(338, 20)
    Me.lbl_tn_ukupan_iznos.TabIndex = 11
    Me.lbl_tn_ukupan_iznos.Text = "45.453,34"
    Me.lbl_tn_ukupan_iznos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label31
    '
    Me.Label31.Location = New System.Drawing.Point(316, 21)
    Me.Label31.Name = "Label31"
    Me.Label31.Size = New System.Drawing.Size(338, 16)
    Me.Label31.TabIndex = 8
    Me.Label31.Text = "Broj generiranih računa za trenutni nadnevak:"
    Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
    '
    'lbl_tn_br_generiranih_racuna
    '
    Me.lbl_tn_br_generiranih_racuna.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_tn_br_generiranih_racuna.Location = New System.Drawing.Point(316, 38)
    Me.lbl_tn_br_generiranih_racuna.Name = "lbl_tn_br_generiranih_racuna"
    Me.lbl_tn_br_generiranih_racuna.Size = New System.Drawing.Size(338, 20)
    Me.lbl_tn_br_generiranih_racuna.TabIndex = 9
    Me.lbl_tn_br_generiranih_racuna.Text = "345"
    Me.lbl_tn_br_generiranih_racuna.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label29
    '
    Me.Label29.Location = New System.Drawing.Point(10, 63)
    Me.Label29.Name = "Label29"
    Me.Label29.Size = New System.Drawing.Size(140, 16)
    Me.Label29.TabIndex = 2
    Me.Label29.Text = "Generirani promet:"
    Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_tn_generirani_promet
    '
    Me.lbl_tn_generirani_promet.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_tn_generirani_promet.Location = New System.Drawing.Point(151, 63)
    Me.lbl_tn_generirani_promet.Name = "lbl_tn_generirani_promet"
    Me.lbl_tn_generirani_promet.Size = New System.Drawing.Size(137, 16)
    Me.lbl_tn_generirani_promet.TabIndex = 6
    Me.lbl_tn_generirani_promet.Text = "23.12.2010"
    Me.lbl_tn_generirani_promet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label27
    '
    Me.Label27.Location = New System.Drawing.Point(10, 80)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(140, 16)
    Me.Label27.TabIndex = 3
    Me.Label27.Text = "Očekivani promet:"
    Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_tn_ocekivani_promet
    '
    Me.lbl_tn_ocekivani_promet.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_tn_ocekivani_promet.Location = New System.Drawing.Point(151, 80)
    Me.lbl_tn_ocekivani_promet.Name = "lbl_tn_ocekivani_promet"
    Me.lbl_tn_ocekivani_promet.Size = New System.Drawing.Size(137, 16)
    Me.lbl_tn_ocekivani_promet.TabIndex = 7
    Me.lbl_tn_ocekivani_promet.Text = "23.12.2010"
    Me.lbl_tn_ocekivani_promet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label4
    '
    Me.Label4.Location = New System.Drawing.Point(10, 23)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(140, 16)
    Me.Label4.TabIndex = 0
    Me.Label4.Text = "Trenutni nadnevak:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_tn_nadnevak
    '
    Me.lbl_tn_nadnevak.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_tn_nadnevak.Location = New System.Drawing.Point(151, 21)
    Me.lbl_tn_nadnevak.Name = "lbl_tn_nadnevak"
    Me.lbl_tn_nadnevak.Size = New System.Drawing.Size(137, 20)
    Me.lbl_tn_nadnevak.TabIndex = 4
    Me.lbl_tn_nadnevak.Text = "23.12.2010"
    Me.lbl_tn_nadnevak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_tn_progress_percent
    '
    Me.lbl_tn_progress_percent.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_tn_progress_percent.Location = New System.Drawing.Point(455, 108)
    Me.lbl_tn_progress_percent.Name = "lbl_tn_progress_percent"
    Me.lbl_tn_progress_percent.Size = New System.Drawing.Size(198, 20)
    Me.lbl_tn_progress_percent.TabIndex = 13
    Me.lbl_tn_progress_percent.Text = "1234/3434"
    Me.lbl_tn_progress_percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'ProgressBar_TrenutniNadnevak
    '
    Me.ProgressBar_TrenutniNadnevak.ForeColor = System.Drawing.Color.Red
    Me.ProgressBar_TrenutniNadnevak.Location = New System.Drawing.Point(6, 131)
    Me.ProgressBar_TrenutniNadnevak.Name = "ProgressBar_TrenutniNadnevak"
    Me.ProgressBar_TrenutniNadnevak.Size = New System.Drawing.Size(647, 13)
    Me.ProgressBar_TrenutniNadnevak.Style = System.Windows.Forms.ProgressBarStyle.Continuous
    Me.ProgressBar_TrenutniNadnevak.TabIndex = 14
    Me.ProgressBar_TrenutniNadnevak.Value = 54
    '
    'Label15
    '
    Me.Label15.ForeColor = System.Drawing.Color.Blue
    Me.Label15.Location = New System.Drawing.Point(10, 75)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(184, 16)
    Me.Label15.TabIndex = 6
    Me.Label15.Text = "Prosječni dnevni promet:"
    '
    'lbl_dnevni_promet_prosjecni
    '
    Me.lbl_dnevni_promet_prosjecni.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_dnevni_promet_prosjecni.ForeColor = System.Drawing.Color.Blue
    Me.lbl_dnevni_promet_prosjecni.Location = New System.Drawing.Point(195, 70)
    Me.lbl_dnevni_promet_prosjecni.Name = "lbl_dnevni_promet_prosjecni"
    Me.lbl_dnevni_promet_prosjecni.Size = New System.Drawing.Size(250, 22)
    Me.lbl_dnevni_promet_prosjecni.TabIndex = 7
    Me.lbl_dnevni_promet_prosjecni.Text = "3.334.345,34"
    '
    'lbl_period
    '
    Me.lbl_period.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_period.ForeColor = System.Drawing.Color.Blue
    Me.lbl_period.Location = New System.Drawing.Point(165, 19)
    Me.lbl_period.Name = "lbl_period"
    Me.lbl_period.Size = New System.Drawing.Size(280, 16)
    Me.lbl_period.TabIndex = 1
    Me.lbl_period.Text = "Od 12.12.2010 - 23.11.2011"
    Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label25
    '
    Me.Label25.ForeColor = System.Drawing.Color.Blue
    Me.Label25.Location = New System.Drawing.Point(446, 116)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(163, 16)
    Me.Label25.TabIndex = 38
    Me.Label25.Text = "Koristi naručitelje:"
    '
    'Label24
    '
    Me.Label24.ForeColor = System.Drawing.Color.Blue
    Me.Label24.Location = New System.Drawing.Point(446, 99)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(163, 16)
    Me.Label24.TabIndex = 36
    Me.Label24.Text = "Izdavanje R1/R2:"
    '
    'Label23
    '
    Me.Label23.ForeColor = System.Drawing.Color.Blue
    Me.Label23.Location = New System.Drawing.Point(446, 82)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(163, 16)
    Me.Label23.TabIndex = 34
    Me.Label23.Text = "Korištenje kasa:"
    '
    'Label22
    '
    Me.Label22.ForeColor = System.Drawing.Color.Blue
    Me.Label22.Location = New System.Drawing.Point(446, 65)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(163, 16)
    Me.Label22.TabIndex = 32
    Me.Label22.Text = "Korištenje stolova:"
    '
    'Label21
    '
    Me.Label21.ForeColor = System.Drawing.Color.Blue
    Me.Label21.Location = New System.Drawing.Point(446, 48)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(163, 16)
    Me.Label21.TabIndex = 30
    Me.Label21.Text = "Korištenje konobara:"
    '
    'Label20
    '
    Me.Label20.ForeColor = System.Drawing.Color.Blue
    Me.Label20.Location = New System.Drawing.Point(446, 14)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(163, 16)
    Me.Label20.TabIndex = 28
    Me.Label20.Text = "Korištenje n. plać.:"
    '
    'lbl_use_konobar
    '
    Me.lbl_use_konobar.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_use_konobar.ForeColor = System.Drawing.Color.Blue
    Me.lbl_use_konobar.Location = New System.Drawing.Point(610, 48)
    Me.lbl_use_konobar.Name = "lbl_use_konobar"
    Me.lbl_use_konobar.Size = New System.Drawing.Size(42, 16)
    Me.lbl_use_konobar.TabIndex = 31
    Me.lbl_use_konobar.Text = "XDA"
    '
    'lbl_use_narucitelj
    '
    Me.lbl_use_narucitelj.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_use_narucitelj.ForeColor = System.Drawing.Color.Blue
    Me.lbl_use_narucitelj.Location = New System.Drawing.Point(610, 116)
    Me.lbl_use_narucitelj.Name = "lbl_use_narucitelj"
    Me.lbl_use_narucitelj.Size = New System.Drawing.Size(42, 16)
    Me.lbl_use_narucitelj.TabIndex = 39
    Me.lbl_use_narucitelj.Text = "XDA"
    '
    'lbl_use_R1R2
    '
    Me.lbl_use_R1R2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_use_R1R2.ForeColor = System.Drawing.Color.Blue
    Me.lbl_use_R1R2.Location = New System.Drawing.Point(610, 99)
    Me.lbl_use_R1R2.Name = "lbl_use_R1R2"
    Me.lbl_use_R1R2.Size = New System.Drawing.Size(42, 16)
    Me.lbl_use_R1R2.TabIndex = 37
    Me.lbl_use_R1R2.Text = "XDA"
    '
    'lbl_use_kasa
    '
    Me.lbl_use_kasa.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_use_kasa.ForeColor = System.Drawing.Color.Blue
    Me.lbl_use_kasa.Location = New System.Drawing.Point(610, 82)
    Me.lbl_use_kasa.Name = "lbl_use_kasa"
    Me.lbl_use_kasa.Size = New System.Drawing.Size(42, 16)
    Me.lbl_use_kasa.TabIndex = 35
    Me.lbl_use_kasa.Text = "XDA"
    '
    'lbl_use_stol
    '
    Me.lbl_use_stol.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_use_stol.ForeColor = System.Drawing.Color.Blue
    Me.lbl_use_stol.Location = New System.Drawing.Point(610, 65)
    Me.lbl_use_stol.Name = "lbl_use_stol"
    Me.lbl_use_stol.Size = New System.Drawing.Size(42, 16)
    Me.lbl_use_stol.TabIndex = 33
    Me.lbl_use_stol.Text = "XDA"
    '
    'GroupBox1
    '
    Me.GroupBox1.Controls.Add(Me.lbl_use_komb_placanje)
    Me.GroupBox1.Controls.Add(Me.Label30)
    Me.GroupBox1.Controls.Add(Me.lbl_paragon_prefix)
    Me.GroupBox1.Controls.Add(Me.Label28)
    Me.GroupBox1.Controls.Add(Me.lbl_naziv_prostora)
    Me.GroupBox1.Controls.Add(Me.Label19)
    Me.GroupBox1.Controls.Add(Me.lbl_prijavljenih_paragon_racuna)
    Me.GroupBox1.Controls.Add(Me.lbl_nakn_prijavljenih_racuna)
    Me.GroupBox1.Controls.Add(Me.lbl_post_neprijavljenih_racuna)
    Me.GroupBox1.Controls.Add(Me.Label18)
    Me.GroupBox1.Controls.Add(Me.Label16)
    Me.GroupBox1.Controls.Add(Me.Label12)
    Me.GroupBox1.Controls.Add(Me.lbl_use_popust)
    Me.GroupBox1.Controls.Add(Me.Label14)
    Me.GroupBox1.Controls.Add(Me.Label7)
    Me.GroupBox1.Controls.Add(Me.lbl_artikal_6)
    Me.GroupBox1.Controls.Add(Me.lbl_artikal_5)
    Me.GroupBox1.Controls.Add(Me.lbl_artikal_4)
    Me.GroupBox1.Controls.Add(Me.lbl_artikal_3)
    Me.GroupBox1.Controls.Add(Me.lbl_artikal_2)
    Me.GroupBox1.Controls.Add(Me.lbl_artikal_1)
    Me.GroupBox1.Controls.Add(Me.Label11)
    Me.GroupBox1.Controls.Add(Me.Label9)
    Me.GroupBox1.Controls.Add(Me.Label8)
    Me.GroupBox1.Controls.Add(Me.Label3)
    Me.GroupBox1.Controls.Add(Me.Label2)
    Me.GroupBox1.Controls.Add(Me.Label1)
    Me.GroupBox1.Controls.Add(Me.lbl_max_odstupanje_iznosa)
    Me.GroupBox1.Controls.Add(Me.Label10)
    Me.GroupBox1.Controls.Add(Me.Label6)
    Me.GroupBox1.Controls.Add(Me.lbl_ukupni_period_promet)
    Me.GroupBox1.Controls.Add(Me.lbl_use_nacin_placanja)
    Me.GroupBox1.Controls.Add(Me.Label15)
    Me.GroupBox1.Controls.Add(Me.lbl_use_stol)
    Me.GroupBox1.Controls.Add(Me.lbl_dnevni_promet_prosjecni)
    Me.GroupBox1.Controls.Add(Me.lbl_use_kasa)
    Me.GroupBox1.Controls.Add(Me.lbl_use_R1R2)
    Me.GroupBox1.Controls.Add(Me.lbl_broj_dana)
    Me.GroupBox1.Controls.Add(Me.Label20)
    Me.GroupBox1.Controls.Add(Me.Label33)
    Me.GroupBox1.Controls.Add(Me.lbl_use_narucitelj)
    Me.GroupBox1.Controls.Add(Me.lbl_period)
    Me.GroupBox1.Controls.Add(Me.lbl_use_konobar)
    Me.GroupBox1.Controls.Add(Me.Label25)
    Me.GroupBox1.Controls.Add(Me.Label24)
    Me.GroupBox1.Controls.Add(Me.Label23)
    Me.GroupBox1.Controls.Add(Me.Label22)
    Me.GroupBox1.Controls.Add(Me.Label21)
    Me.GroupBox1.Location = New System.Drawing.Point(8, 2)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(662, 326)
    Me.GroupBox1.TabIndex = 0
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Postavke za generiranje računa"
    '
    'lbl_use_komb_placanje
    '
    Me.lbl_use_komb_placanje.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_use_komb_placanje.ForeColor = System.Drawing.Color.Blue
    Me.lbl_use_komb_placanje.Location = New System.Drawing.Point(610, 31)
    Me.lbl_use_komb_placanje.Name = "lbl_use_komb_placanje"
    Me.lbl_use_komb_placanje.Size = New System.Drawing.Size(42, 16)
    Me.lbl_use_komb_placanje.TabIndex = 53
    Me.lbl_use_komb_placanje.Text = "XDA"
    '
    'Label30
    '
    Me.Label30.ForeColor = System.Drawing.Color.Blue
    Me.Label30.Location = New System.Drawing.Point(446, 31)
    Me.Label30.Name = "Label30"
    Me.Label30.Size = New System.Drawing.Size(163, 16)
    Me.Label30.TabIndex = 52
    Me.Label30.Text = "Koriš. komb. plać.:"
    '
    'lbl_paragon_prefix
    '
    Me.lbl_paragon_prefix.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_paragon_prefix.ForeColor = System.Drawing.Color.Green
    Me.lbl_paragon_prefix.Location = New System.Drawing.Point(506, 289)
    Me.lbl_paragon_prefix.Name = "lbl_paragon_prefix"
    Me.lbl_paragon_prefix.Size = New System.Drawing.Size(148, 16)
    Me.lbl_paragon_prefix.TabIndex = 51
    Me.lbl_paragon_prefix.Text = "X3345445655/34234/"
    '
    'Label28
    '
    Me.Label28.ForeColor = System.Drawing.Color.Green
    Me.Label28.Location = New System.Drawing.Point(379, 289)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(126, 16)
    Me.Label28.TabIndex = 50
    Me.Label28.Text = "Paragon prefix:"
    '
    'lbl_naziv_prostora
    '
    Me.lbl_naziv_prostora.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_naziv_prostora.ForeColor = System.Drawing.Color.Green
    Me.lbl_naziv_prostora.Location = New System.Drawing.Point(506, 272)
    Me.lbl_naziv_prostora.Name = "lbl_naziv_prostora"
    Me.lbl_naziv_prostora.Size = New System.Drawing.Size(148, 16)
    Me.lbl_naziv_prostora.TabIndex = 49
    Me.lbl_naziv_prostora.Text = "XPoslovnica 1"
    '
    'Label19
    '
    Me.Label19.ForeColor = System.Drawing.Color.Green
    Me.Label19.Location = New System.Drawing.Point(379, 272)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(126, 16)
    Me.Label19.TabIndex = 48
    Me.Label19.Text = "Oznaka prostora:"
    '
    'lbl_prijavljenih_paragon_racuna
    '
    Me.lbl_prijavljenih_paragon_racuna.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_prijavljenih_paragon_racuna.ForeColor = System.Drawing.Color.Green
    Me.lbl_prijavljenih_paragon_racuna.Location = New System.Drawing.Point(324, 305)
    Me.lbl_prijavljenih_paragon_racuna.Name = "lbl_prijavljenih_paragon_racuna"
    Me.lbl_prijavljenih_paragon_racuna.Size = New System.Drawing.Size(52, 16)
    Me.lbl_prijavljenih_paragon_racuna.TabIndex = 47
    Me.lbl_prijavljenih_paragon_racuna.Text = "X100"
    '
    'lbl_nakn_prijavljenih_racuna
    '
    Me.lbl_nakn_prijavljenih_racuna.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_nakn_prijavljenih_racuna.ForeColor = System.Drawing.Color.Green
    Me.lbl_nakn_prijavljenih_racuna.Location = New System.Drawing.Point(324, 288)
    Me.lbl_nakn_prijavljenih_racuna.Name = "lbl_nakn_prijavljenih_racuna"
    Me.lbl_nakn_prijavljenih_racuna.Size = New System.Drawing.Size(52, 16)
    Me.lbl_nakn_prijavljenih_racuna.TabIndex = 46
    Me.lbl_nakn_prijavljenih_racuna.Text = "X100"
    '
    'lbl_post_neprijavljenih_racuna
    '
    Me.lbl_post_neprijavljenih_racuna.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_post_neprijavljenih_racuna.ForeColor = System.Drawing.Color.Green
    Me.lbl_post_neprijavljenih_racuna.Location = New System.Drawing.Point(324, 271)
    Me.lbl_post_neprijavljenih_racuna.Name = "lbl_post_neprijavljenih_racuna"
    Me.lbl_post_neprijavljenih_racuna.Size = New System.Drawing.Size(52, 16)
    Me.lbl_post_neprijavljenih_racuna.TabIndex = 45
    Me.lbl_post_neprijavljenih_racuna.Text = "X100"
    '
    'Label18
    '
    Me.Label18.ForeColor = System.Drawing.Color.Green
    Me.Label18.Location = New System.Drawing.Point(10, 305)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(313, 16)
    Me.Label18.TabIndex = 44
    Me.Label18.Text = "Postotak prijavljenih paragon računa (%):"
    '
    'Label16
    '
    Me.Label16.ForeColor = System.Drawing.Color.Green
    Me.Label16.Location = New System.Drawing.Point(10, 288)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(313, 16)
    Me.Label16.TabIndex = 43
    Me.Label16.Text = "Postotak naknadno prijavljenih računa (%):"
    '
    'Label12
    '
    Me.Label12.ForeColor = System.Drawing.Color.Green
    Me.Label12.Location = New System.Drawing.Point(10, 271)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(313, 16)
    Me.Label12.TabIndex = 42
    Me.Label12.Text = "Postotak neprijavljenih računa (%):"
    '
    'lbl_use_popust
    '
    Me.lbl_use_popust.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_use_popust.ForeColor = System.Drawing.Color.Blue
    Me.lbl_use_popust.Location = New System.Drawing.Point(610, 133)
    Me.lbl_use_popust.Name = "lbl_use_popust"
    Me.lbl_use_popust.Size = New System.Drawing.Size(42, 16)
    Me.lbl_use_popust.TabIndex = 41
    Me.lbl_use_popust.Text = "XDA"
    '
    'Label14
    '
    Me.Label14.ForeColor = System.Drawing.Color.Blue
    Me.Label14.Location = New System.Drawing.Point(446, 133)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(163, 16)
    Me.Label14.TabIndex = 40
    Me.Label14.Text = "Koristi popust:"
    '
    'Label7
    '
    Me.Label7.ForeColor = System.Drawing.Color.Blue
    Me.Label7.Location = New System.Drawing.Point(10, 19)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(154, 16)
    Me.Label7.TabIndex = 0
    Me.Label7.Text = "Vremensko razdoblje:"
    '
    'lbl_artikal_6
    '
    Me.lbl_artikal_6.AutoEllipsis = True
    Me.lbl_artikal_6.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_artikal_6.ForeColor = System.Drawing.Color.Blue
    Me.lbl_artikal_6.Location = New System.Drawing.Point(138, 235)
    Me.lbl_artikal_6.Name = "lbl_artikal_6"
    Me.lbl_artikal_6.Size = New System.Drawing.Size(514, 16)
    Me.lbl_artikal_6.TabIndex = 25
    Me.lbl_artikal_6.Text = "45  (Kava mlijeko, pivo, gazirani sok)"
    Me.lbl_artikal_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_artikal_5
    '
    Me.lbl_artikal_5.AutoEllipsis = True
    Me.lbl_artikal_5.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_artikal_5.ForeColor = System.Drawing.Color.Blue
    Me.lbl_artikal_5.Location = New System.Drawing.Point(138, 218)
    Me.lbl_artikal_5.Name = "lbl_artikal_5"
    Me.lbl_artikal_5.Size = New System.Drawing.Size(514, 16)
    Me.lbl_artikal_5.TabIndex = 23
    Me.lbl_artikal_5.Text = "45  (Kava mlijeko, pivo, gazirani sok)"
    Me.lbl_artikal_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_artikal_4
    '
    Me.lbl_artikal_4.AutoEllipsis = True
    Me.lbl_artikal_4.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_artikal_4.ForeColor = System.Drawing.Color.Blue
    Me.lbl_artikal_4.Location = New System.Drawing.Point(138, 201)
    Me.lbl_artikal_4.Name = "lbl_artikal_4"
    Me.lbl_artikal_4.Size = New System.Drawing.Size(514, 16)
    Me.lbl_artikal_4.TabIndex = 21
    Me.lbl_artikal_4.Text = "45  (Kava mlijeko, pivo, gazirani sok)"
    Me.lbl_artikal_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_artikal_3
    '
    Me.lbl_artikal_3.AutoEllipsis = True
    Me.lbl_artikal_3.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_artikal_3.ForeColor = System.Drawing.Color.Blue
    Me.lbl_artikal_3.Location = New System.Drawing.Point(138, 184)
    Me.lbl_artikal_3.Name = "lbl_artikal_3"
    Me.lbl_artikal_3.Size = New System.Drawing.Size(514, 16)
    Me.lbl_artikal_3.TabIndex = 19
    Me.lbl_artikal_3.Text = "45  (Kava mlijeko, pivo, gazirani sok)"
    Me.lbl_artikal_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_artikal_2
    '
    Me.lbl_artikal_2.AutoEllipsis = True
    Me.lbl_artikal_2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_artikal_2.ForeColor = System.Drawing.Color.Blue
    Me.lbl_artikal_2.Location = New System.Drawing.Point(138, 167)
    Me.lbl_artikal_2.Name = "lbl_artikal_2"
    Me.lbl_artikal_2.Size = New System.Drawing.Size(514, 16)
    Me.lbl_artikal_2.TabIndex = 17
    Me.lbl_artikal_2.Text = "45  (Kava mlijeko, pivo, gazirani sok)"
    Me.lbl_artikal_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_artikal_1
    '
    Me.lbl_artikal_1.AutoEllipsis = True
    Me.lbl_artikal_1.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_artikal_1.ForeColor = System.Drawing.Color.Blue
    Me.lbl_artikal_1.Location = New System.Drawing.Point(138, 150)
    Me.lbl_artikal_1.Name = "lbl_artikal_1"
    Me.lbl_artikal_1.Size = New System.Drawing.Size(514, 16)
    Me.lbl_artikal_1.TabIndex = 15
    Me.lbl_artikal_1.Text = "45  (Kava mlijeko, pivo, gazirani sok)"
    Me.lbl_artikal_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label11
    '
    Me.Label11.ForeColor = System.Drawing.Color.Blue
    Me.Label11.Location = New System.Drawing.Point(10, 235)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(127, 16)
    Me.Label11.TabIndex = 24
    Me.Label11.Text = "Artikal 6 (5%):"
    Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label9
    '
    Me.Label9.ForeColor = System.Drawing.Color.Blue
    Me.Label9.Location = New System.Drawing.Point(10, 184)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(127, 16)
    Me.Label9.TabIndex = 18
    Me.Label9.Text = "Artikal 3 (20%):"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label8
    '
    Me.Label8.ForeColor = System.Drawing.Color.Blue
    Me.Label8.Location = New System.Drawing.Point(10, 201)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(127, 16)
    Me.Label8.TabIndex = 20
    Me.Label8.Text = "Artikal 4 (15%):"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label3
    '
    Me.Label3.ForeColor = System.Drawing.Color.Blue
    Me.Label3.Location = New System.Drawing.Point(10, 218)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(127, 16)
    Me.Label3.TabIndex = 22
    Me.Label3.Text = "Artikal 5 (10%):"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label2
    '
    Me.Label2.ForeColor = System.Drawing.Color.Blue
    Me.Label2.Location = New System.Drawing.Point(10, 167)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(127, 16)
    Me.Label2.TabIndex = 16
    Me.Label2.Text = "Artikal 2 (40%):"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label1
    '
    Me.Label1.ForeColor = System.Drawing.Color.Blue
    Me.Label1.Location = New System.Drawing.Point(10, 150)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(127, 16)
    Me.Label1.TabIndex = 14
    Me.Label1.Text = "Artikal 1 (60%):"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_max_odstupanje_iznosa
    '
    Me.lbl_max_odstupanje_iznosa.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_max_odstupanje_iznosa.ForeColor = System.Drawing.Color.Blue
    Me.lbl_max_odstupanje_iznosa.Location = New System.Drawing.Point(217, 116)
    Me.lbl_max_odstupanje_iznosa.Name = "lbl_max_odstupanje_iznosa"
    Me.lbl_max_odstupanje_iznosa.Size = New System.Drawing.Size(228, 16)
    Me.lbl_max_odstupanje_iznosa.TabIndex = 11
    Me.lbl_max_odstupanje_iznosa.Text = "4556"
    Me.lbl_max_odstupanje_iznosa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label10
    '
    Me.Label10.ForeColor = System.Drawing.Color.Blue
    Me.Label10.Location = New System.Drawing.Point(10, 116)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(206, 16)
    Me.Label10.TabIndex = 10
    Me.Label10.Text = "Max. pomak dnevnog total-a:"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label6
    '
    Me.Label6.ForeColor = System.Drawing.Color.Blue
    Me.Label6.Location = New System.Drawing.Point(10, 98)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(184, 16)
    Me.Label6.TabIndex = 8
    Me.Label6.Text = "Ukup. periodični promet:"
    '
    'lbl_ukupni_period_promet
    '
    Me.lbl_ukupni_period_promet.Font = New System.Drawing.Font("Courier New", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_ukupni_period_promet.ForeColor = System.Drawing.Color.Blue
    Me.lbl_ukupni_period_promet.Location = New System.Drawing.Point(195, 93)
    Me.lbl_ukupni_period_promet.Name = "lbl_ukupni_period_promet"
    Me.lbl_ukupni_period_promet.Size = New System.Drawing.Size(250, 22)
    Me.lbl_ukupni_period_promet.TabIndex = 9
    Me.lbl_ukupni_period_promet.Text = "3.334.345,34"
    '
    'lbl_use_nacin_placanja
    '
    Me.lbl_use_nacin_placanja.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_use_nacin_placanja.ForeColor = System.Drawing.Color.Blue
    Me.lbl_use_nacin_placanja.Location = New System.Drawing.Point(610, 14)
    Me.lbl_use_nacin_placanja.Name = "lbl_use_nacin_placanja"
    Me.lbl_use_nacin_placanja.Size = New System.Drawing.Size(42, 16)
    Me.lbl_use_nacin_placanja.TabIndex = 29
    Me.lbl_use_nacin_placanja.Text = "XDA"
    '
    'lbl_broj_dana
    '
    Me.lbl_broj_dana.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_broj_dana.ForeColor = System.Drawing.Color.Blue
    Me.lbl_broj_dana.Location = New System.Drawing.Point(147, 36)
    Me.lbl_broj_dana.Name = "lbl_broj_dana"
    Me.lbl_broj_dana.Size = New System.Drawing.Size(298, 16)
    Me.lbl_broj_dana.TabIndex = 3
    Me.lbl_broj_dana.Text = "45"
    Me.lbl_broj_dana.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label33
    '
    Me.Label33.ForeColor = System.Drawing.Color.Blue
    Me.Label33.Location = New System.Drawing.Point(10, 36)
    Me.Label33.Name = "Label33"
    Me.Label33.Size = New System.Drawing.Size(136, 16)
    Me.Label33.TabIndex = 2
    Me.Label33.Text = "Ukupan broj dana:"
    Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label39
    '
    Me.Label39.Location = New System.Drawing.Point(10, 44)
    Me.Label39.Name = "Label39"
    Me.Label39.Size = New System.Drawing.Size(280, 16)
    Me.Label39.TabIndex = 2
    Me.Label39.Text = "Ukupan iznos svih generiranih računa:"
    Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_uk_iznos
    '
    Me.lbl_uk_iznos.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_uk_iznos.Location = New System.Drawing.Point(291, 42)
    Me.lbl_uk_iznos.Name = "lbl_uk_iznos"
    Me.lbl_uk_iznos.Size = New System.Drawing.Size(268, 20)
    Me.lbl_uk_iznos.TabIndex = 3
    Me.lbl_uk_iznos.Text = "45.453,34"
    Me.lbl_uk_iznos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'GroupBox_UkupniPodaci
    '
    Me.GroupBox_UkupniPodaci.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.GroupBox_UkupniPodaci.Controls.Add(Me.PictureBox_WAIT)
    Me.GroupBox_UkupniPodaci.Controls.Add(Me.lbl_uk_progress_current)
    Me.GroupBox_UkupniPodaci.Controls.Add(Me.lbl_uk_iznos)
    Me.GroupBox_UkupniPodaci.Controls.Add(Me.Label39)
    Me.GroupBox_UkupniPodaci.Controls.Add(Me.Label43)
    Me.GroupBox_UkupniPodaci.Controls.Add(Me.lbl_uk_broj_racuna)
    Me.GroupBox_UkupniPodaci.Controls.Add(Me.lbl_uk_progress_percent)
    Me.GroupBox_UkupniPodaci.Controls.Add(Me.ProgressBar_UukpniPodaci)
    Me.GroupBox_UkupniPodaci.Location = New System.Drawing.Point(8, 516)
    Me.GroupBox_UkupniPodaci.Name = "GroupBox_UkupniPodaci"
    Me.GroupBox_UkupniPodaci.Size = New System.Drawing.Size(661, 121)
    Me.GroupBox_UkupniPodaci.TabIndex = 3
    Me.GroupBox_UkupniPodaci.TabStop = False
    Me.GroupBox_UkupniPodaci.Text = "Ukupni podaci"
    '
    'PictureBox_WAIT
    '
    Me.PictureBox_WAIT.Image = Nothing
    Me.PictureBox_WAIT.Location = New System.Drawing.Point(561, 8)
    Me.PictureBox_WAIT.Name = "PictureBox_WAIT"
    Me.PictureBox_WAIT.Size = New System.Drawing.Size(92, 92)
    Me.PictureBox_WAIT.TabIndex = 19
    Me.PictureBox_WAIT.TabStop = False
    '
    'lbl_uk_progress_current
    '
    Me.lbl_uk_progress_current.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_uk_progress_current.Location = New System.Drawing.Point(8, 78)
    Me.lbl_uk_progress_current.Name = "lbl_uk_progress_current"
    Me.lbl_uk_progress_current.Size = New System.Drawing.Size(315, 20)
    Me.lbl_uk_progress_current.TabIndex = 4
    Me.lbl_uk_progress_current.Text = "2109201000012"
    Me.lbl_uk_progress_current.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label43
    '
    Me.Label43.Location = New System.Drawing.Point(10, 23)
    Me.Label43.Name = "Label43"
    Me.Label43.Size = New System.Drawing.Size(236, 16)
    Me.Label43.TabIndex = 0
    Me.Label43.Text = "Ukupan broj generiranih računa:"
    Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_uk_broj_racuna
    '
    Me.lbl_uk_broj_racuna.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_uk_broj_racuna.Location = New System.Drawing.Point(247, 21)
    Me.lbl_uk_broj_racuna.Name = "lbl_uk_broj_racuna"
    Me.lbl_uk_broj_racuna.Size = New System.Drawing.Size(312, 20)
    Me.lbl_uk_broj_racuna.TabIndex = 1
    Me.lbl_uk_broj_racuna.Text = "345"
    Me.lbl_uk_broj_racuna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lbl_uk_progress_percent
    '
    Me.lbl_uk_progress_percent.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_uk_progress_percent.Location = New System.Drawing.Point(329, 78)
    Me.lbl_uk_progress_percent.Name = "lbl_uk_progress_percent"
    Me.lbl_uk_progress_percent.Size = New System.Drawing.Size(230, 20)
    Me.lbl_uk_progress_percent.TabIndex = 5
    Me.lbl_uk_progress_percent.Text = "12/34"
    Me.lbl_uk_progress_percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'ProgressBar_UukpniPodaci
    '
    Me.ProgressBar_UukpniPodaci.ForeColor = System.Drawing.Color.Red
    Me.ProgressBar_UukpniPodaci.Location = New System.Drawing.Point(6, 102)
    Me.ProgressBar_UukpniPodaci.Name = "ProgressBar_UukpniPodaci"
    Me.ProgressBar_UukpniPodaci.Size = New System.Drawing.Size(647, 12)
    Me.ProgressBar_UukpniPodaci.Style = System.Windows.Forms.ProgressBarStyle.Continuous
    Me.ProgressBar_UukpniPodaci.TabIndex = 6
    Me.ProgressBar_UukpniPodaci.Value = 54
    '
    'btn_MAIN
    '
    Me.btn_MAIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btn_MAIN.BackColor = System.Drawing.Color.LightSteelBlue
    Me.btn_MAIN.Location = New System.Drawing.Point(474, 642)
    Me.btn_MAIN.Name = "btn_MAIN"
    Me.btn_MAIN.Size = New System.Drawing.Size(88, 23)
    Me.btn_MAIN.TabIndex = 4
    Me.btn_MAIN.Text = "Aktivacija"
    Me.btn_MAIN.UseVisualStyleBackColor = False
    '
    'lbl_main
    '
    Me.lbl_main.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lbl_main.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
    Me.lbl_main.ForeColor = System.Drawing.Color.Red
    Me.lbl_main.Location = New System.Drawing.Point(8, 327)
    Me.lbl_main.Name = "lbl_main"
    Me.lbl_main.Size = New System.Drawing.Size(661, 30)
    Me.lbl_main.TabIndex = 1
    Me.lbl_main.Text = "GENERIRANJE RAČUNA U TIJEKU, PRIČEKAJTE..."
    Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'btn_EXIT
    '
    Me.btn_EXIT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.btn_EXIT.BackColor = System.Drawing.Color.LightSteelBlue
    Me.btn_EXIT.Location = New System.Drawing.Point(581, 642)
    Me.btn_EXIT.Name = "btn_EXIT"
    Me.btn_EXIT.Size = New System.Drawing.Size(88, 23)
    Me.btn_EXIT.TabIndex = 5
    Me.btn_EXIT.Text = "Izlaz"
    Me.btn_EXIT.UseVisualStyleBackColor = False
    '
    'frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(675, 671)
    Me.Controls.Add(Me.GroupBox1)
    Me.Controls.Add(Me.lbl_main)
    Me.Controls.Add(Me.GroupBox_UkupniPodaci)
    Me.Controls.Add(Me.GroupBox_TrenutniNadnevak)
    Me.Controls.Add(Me.btn_MAIN)
    Me.Controls.Add(Me.btn_EXIT)
    Me.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.ForeColor = System.Drawing.Color.Black
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "frm_alati_generator_racuna_progress"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "Generiranje računa"
    Me.GroupBox_TrenutniNadnevak.ResumeLayout(False)
    Me.GroupBox1.ResumeLayout(False)
    Me.GroupBox_UkupniPodaci.ResumeLayout(False)
    CType(Me.PictureBox_WAIT, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents GroupBox_TrenutniNadnevak As System.Windows.Forms.GroupBox
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents lbl_tn_nadnevak As System.Windows.Forms.Label
  Friend WithEvents lbl_tn_progress_percent As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents lbl_dnevni_promet_prosjecni As System.Windows.Forms.Label
  Friend WithEvents lbl_period As System.Windows.Forms.Label
  Friend WithEvents Label25 As System.Windows.Forms.Label
  Friend WithEvents Label24 As System.Windows.Forms.Label
  Friend WithEvents Label23 As System.Windows.Forms.Label
  Friend WithEvents Label22 As System.Windows.Forms.Label
  Friend WithEvents Label21 As System.Windows.Forms.Label
  Friend WithEvents Label20 As System.Windows.Forms.Label
  Friend WithEvents lbl_use_konobar As System.Windows.Forms.Label
  Friend WithEvents lbl_use_narucitelj As System.Windows.Forms.Label
  Friend WithEvents lbl_use_R1R2 As System.Windows.Forms.Label
  Friend WithEvents lbl_use_kasa As System.Windows.Forms.Label
  Friend WithEvents lbl_use_stol As System.Windows.Forms.Label
  Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
  Friend WithEvents Label29 As System.Windows.Forms.Label
  Friend WithEvents lbl_tn_generirani_promet As System.Windows.Forms.Label
  Friend WithEvents Label27 As System.Windows.Forms.Label
  Friend WithEvents lbl_tn_ocekivani_promet As System.Windows.Forms.Label
  Friend WithEvents lbl_broj_dana As System.Windows.Forms.Label
  Friend WithEvents Label33 As System.Windows.Forms.Label
  Friend WithEvents Label31 As System.Windows.Forms.Label
  Friend WithEvents lbl_tn_br_generiranih_racuna As System.Windows.Forms.Label
  Friend WithEvents Label35 As System.Windows.Forms.Label
  Friend WithEvents lbl_tn_ukupan_iznos As System.Windows.Forms.Label
  Friend WithEvents Label39 As System.Windows.Forms.Label
  Friend WithEvents lbl_uk_iznos As System.Windows.Forms.Label
  Friend WithEvents ProgressBar_TrenutniNadnevak As System.Windows.Forms.ProgressBar
  Friend WithEvents GroupBox_UkupniPodaci As System.Windows.Forms.GroupBox
  Friend WithEvents Label43 As System.Windows.Forms.Label
  Friend WithEvents lbl_uk_broj_racuna As System.Windows.Forms.Label
  Friend WithEvents lbl_uk_progress_percent As System.Windows.Forms.Label
  Friend WithEvents ProgressBar_UukpniPodaci As System.Windows.Forms.ProgressBar
  Friend WithEvents btn_MAIN As System.Windows.Forms.Button
  Friend WithEvents lbl_tn_progress_current As System.Windows.Forms.Label
  Friend WithEvents lbl_use_nacin_placanja As System.Windows.Forms.Label
  Friend WithEvents lbl_main As System.Windows.Forms.Label
  Friend WithEvents Label6 As System.Windows.Forms.Label
  Friend WithEvents lbl_ukupni_period_promet As System.Windows.Forms.Label
  Friend WithEvents lbl_max_odstupanje_iznosa As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
  Friend WithEvents lbl_uk_progress_current As System.Windows.Forms.Label
  Friend WithEvents btn_EXIT As System.Windows.Forms.Button
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label8 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label11 As System.Windows.Forms.Label
  Friend WithEvents lbl_artikal_1 As System.Windows.Forms.Label
  Friend WithEvents lbl_artikal_6 As System.Windows.Forms.Label
  Friend WithEvents lbl_artikal_5 As System.Windows.Forms.Label
  Friend WithEvents lbl_artikal_4 As System.Windows.Forms.Label
  Friend WithEvents lbl_artikal_3 As System.Windows.Forms.Label
  Friend WithEvents lbl_artikal_2 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents PictureBox_WAIT As System.Windows.Forms.PictureBox
  Friend WithEvents bw_main As System.ComponentModel.BackgroundWorker
  Friend WithEvents lbl_use_popust As System.Windows.Forms.Label
  Friend WithEvents Label14 As System.Windows.Forms.Label
  Friend WithEvents Label18 As System.Windows.Forms.Label
  Friend WithEvents Label16 As System.Windows.Forms.Label
  Friend WithEvents Label12 As System.Windows.Forms.Label
  Friend WithEvents lbl_prijavljenih_paragon_racuna As System.Windows.Forms.Label
  Friend WithEvents lbl_nakn_prijavljenih_racuna As System.Windows.Forms.Label
  Friend WithEvents lbl_post_neprijavljenih_racuna As System.Windows.Forms.Label
  Friend WithEvents lbl_naziv_prostora As System.Windows.Forms.Label
  Friend WithEvents Label19 As System.Windows.Forms.Label
  Friend WithEvents lbl_paragon_prefix As System.Windows.Forms.Label
  Friend WithEvents Label28 As System.Windows.Forms.Label
  Friend WithEvents lbl_use_komb_placanje As System.Windows.Forms.Label
  Friend WithEvents Label30 As System.Windows.Forms.Label
End Class
