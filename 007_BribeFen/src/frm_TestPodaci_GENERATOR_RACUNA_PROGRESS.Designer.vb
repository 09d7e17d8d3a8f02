Partial Class frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TestPodaci_GENERATOR_RACUNA_PROGRESS))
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
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lbl_use_djelatnik = New System.Windows.Forms.Label()
        Me.lbl_use_narucitelj = New System.Windows.Forms.Label()
        Me.lbl_use_R1R2 = New System.Windows.Forms.Label()
        Me.lbl_use_kasa = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbl_use_komb_placanje = New System.Windows.Forms.Label()
        Me.lbl_settings_nr_zpc = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lbl_paragon_prefix = New System.Windows.Forms.Label()
        Me.lbl_settings_nr_izdatnica = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lbl_settings_nr_inventure = New System.Windows.Forms.Label()
        Me.lbl_naziv_prostora = New System.Windows.Forms.Label()
        Me.lbl_settings_nr_primke = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.lbl_prijavljenih_paragon_racuna = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.lbl_nakn_prijavljenih_racuna = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl_use_popust = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lbl_max_odstupanje_iznosa = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbl_ukupni_period_promet = New System.Windows.Forms.Label()
        Me.lbl_use_nacin_placanja = New System.Windows.Forms.Label()
        Me.lbl_broj_dana = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.lbl_uk_iznos = New System.Windows.Forms.Label()
        Me.lbl_uk_progress_current = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.lbl_uk_broj_racuna = New System.Windows.Forms.Label()
        Me.lbl_uk_progress_percent = New System.Windows.Forms.Label()
        Me.ProgressBar_UkupniPodaci = New System.Windows.Forms.ProgressBar()
        Me.btn_MAIN = New System.Windows.Forms.Button()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.btn_EXIT = New System.Windows.Forms.Button()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.lbl_nr_izdatnica = New System.Windows.Forms.Label()
        Me.lbl_nr_inventure = New System.Windows.Forms.Label()
        Me.lbl_nr_primke = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbl_sub_description2 = New System.Windows.Forms.Label()
        Me.lbl_nr_zpc = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.panel_wait_documents = New System.Windows.Forms.Panel()
        Me.Panel_TrenutniNadnevak = New System.Windows.Forms.Panel()
        Me.Panel_UkupniPodaci = New System.Windows.Forms.Panel()
        Me.GroupBox1.SuspendLayout()
        Me.panel_wait_documents.SuspendLayout()
        Me.Panel_TrenutniNadnevak.SuspendLayout()
        Me.Panel_UkupniPodaci.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_tn_progress_current
        '
        Me.lbl_tn_progress_current.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tn_progress_current.Location = New System.Drawing.Point(7, 96)
        Me.lbl_tn_progress_current.Name = "lbl_tn_progress_current"
        Me.lbl_tn_progress_current.Size = New System.Drawing.Size(470, 20)
        Me.lbl_tn_progress_current.TabIndex = 10
        Me.lbl_tn_progress_current.Text = "2109201000012"
        Me.lbl_tn_progress_current.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(315, 47)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(338, 16)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Ukupan iznos za trenutni nadnevak:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_tn_ukupan_iznos
        '
        Me.lbl_tn_ukupan_iznos.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tn_ukupan_iznos.Location = New System.Drawing.Point(315, 64)
        Me.lbl_tn_ukupan_iznos.Name = "lbl_tn_ukupan_iznos"
        Me.lbl_tn_ukupan_iznos.Size = New System.Drawing.Size(338, 20)
        Me.lbl_tn_ukupan_iznos.TabIndex = 9
        Me.lbl_tn_ukupan_iznos.Text = "45.453,34"
        Me.lbl_tn_ukupan_iznos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(315, 9)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(338, 16)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Broj generiranih računa za trenutni nadnevak:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_tn_br_generiranih_racuna
        '
        Me.lbl_tn_br_generiranih_racuna.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tn_br_generiranih_racuna.Location = New System.Drawing.Point(315, 26)
        Me.lbl_tn_br_generiranih_racuna.Name = "lbl_tn_br_generiranih_racuna"
        Me.lbl_tn_br_generiranih_racuna.Size = New System.Drawing.Size(338, 20)
        Me.lbl_tn_br_generiranih_racuna.TabIndex = 7
        Me.lbl_tn_br_generiranih_racuna.Text = "345"
        Me.lbl_tn_br_generiranih_racuna.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(9, 51)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(140, 16)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Generirani promet:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tn_generirani_promet
        '
        Me.lbl_tn_generirani_promet.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tn_generirani_promet.Location = New System.Drawing.Point(150, 51)
        Me.lbl_tn_generirani_promet.Name = "lbl_tn_generirani_promet"
        Me.lbl_tn_generirani_promet.Size = New System.Drawing.Size(137, 16)
        Me.lbl_tn_generirani_promet.TabIndex = 3
        Me.lbl_tn_generirani_promet.Text = "23.12.2010"
        Me.lbl_tn_generirani_promet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.Location = New System.Drawing.Point(9, 68)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(140, 16)
        Me.Label27.TabIndex = 4
        Me.Label27.Text = "Očekivani promet:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tn_ocekivani_promet
        '
        Me.lbl_tn_ocekivani_promet.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tn_ocekivani_promet.Location = New System.Drawing.Point(150, 68)
        Me.lbl_tn_ocekivani_promet.Name = "lbl_tn_ocekivani_promet"
        Me.lbl_tn_ocekivani_promet.Size = New System.Drawing.Size(137, 16)
        Me.lbl_tn_ocekivani_promet.TabIndex = 5
        Me.lbl_tn_ocekivani_promet.Text = "23.12.2010"
        Me.lbl_tn_ocekivani_promet.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(9, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 16)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Trenutni nadnevak:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tn_nadnevak
        '
        Me.lbl_tn_nadnevak.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tn_nadnevak.Location = New System.Drawing.Point(150, 9)
        Me.lbl_tn_nadnevak.Name = "lbl_tn_nadnevak"
        Me.lbl_tn_nadnevak.Size = New System.Drawing.Size(137, 20)
        Me.lbl_tn_nadnevak.TabIndex = 1
        Me.lbl_tn_nadnevak.Text = "23.12.2010"
        Me.lbl_tn_nadnevak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tn_progress_percent
        '
        Me.lbl_tn_progress_percent.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tn_progress_percent.Location = New System.Drawing.Point(483, 96)
        Me.lbl_tn_progress_percent.Name = "lbl_tn_progress_percent"
        Me.lbl_tn_progress_percent.Size = New System.Drawing.Size(169, 20)
        Me.lbl_tn_progress_percent.TabIndex = 11
        Me.lbl_tn_progress_percent.Text = "1234/3434"
        Me.lbl_tn_progress_percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar_TrenutniNadnevak
        '
        Me.ProgressBar_TrenutniNadnevak.ForeColor = System.Drawing.Color.SteelBlue
        Me.ProgressBar_TrenutniNadnevak.Location = New System.Drawing.Point(10, 123)
        Me.ProgressBar_TrenutniNadnevak.Name = "ProgressBar_TrenutniNadnevak"
        Me.ProgressBar_TrenutniNadnevak.Size = New System.Drawing.Size(639, 13)
        Me.ProgressBar_TrenutniNadnevak.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar_TrenutniNadnevak.TabIndex = 12
        Me.ProgressBar_TrenutniNadnevak.Value = 54
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.Blue
        Me.Label15.Location = New System.Drawing.Point(10, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(184, 16)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Prosječni dnevni promet:"
        '
        'lbl_dnevni_promet_prosjecni
        '
        Me.lbl_dnevni_promet_prosjecni.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dnevni_promet_prosjecni.ForeColor = System.Drawing.Color.Blue
        Me.lbl_dnevni_promet_prosjecni.Location = New System.Drawing.Point(195, 53)
        Me.lbl_dnevni_promet_prosjecni.Name = "lbl_dnevni_promet_prosjecni"
        Me.lbl_dnevni_promet_prosjecni.Size = New System.Drawing.Size(181, 16)
        Me.lbl_dnevni_promet_prosjecni.TabIndex = 5
        Me.lbl_dnevni_promet_prosjecni.Text = "3.334.345,34"
        '
        'lbl_period
        '
        Me.lbl_period.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.Blue
        Me.lbl_period.Location = New System.Drawing.Point(165, 19)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(211, 16)
        Me.lbl_period.TabIndex = 1
        Me.lbl_period.Text = "Od 12.12.2010 - 23.11.2011"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.ForeColor = System.Drawing.Color.Blue
        Me.Label25.Location = New System.Drawing.Point(443, 104)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(163, 16)
        Me.Label25.TabIndex = 28
        Me.Label25.Text = "Koristi naručitelje:"
        '
        'Label24
        '
        Me.Label24.ForeColor = System.Drawing.Color.Blue
        Me.Label24.Location = New System.Drawing.Point(443, 87)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(163, 16)
        Me.Label24.TabIndex = 26
        Me.Label24.Text = "Izdavanje R1/R2:"
        '
        'Label23
        '
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(443, 70)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(163, 16)
        Me.Label23.TabIndex = 24
        Me.Label23.Text = "Korištenje kasa:"
        '
        'Label21
        '
        Me.Label21.ForeColor = System.Drawing.Color.Blue
        Me.Label21.Location = New System.Drawing.Point(443, 53)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(163, 16)
        Me.Label21.TabIndex = 22
        Me.Label21.Text = "Korištenje djelatnika:"
        '
        'Label20
        '
        Me.Label20.ForeColor = System.Drawing.Color.Blue
        Me.Label20.Location = New System.Drawing.Point(443, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(163, 16)
        Me.Label20.TabIndex = 18
        Me.Label20.Text = "Korištenje n. plać.:"
        '
        'lbl_use_djelatnik
        '
        Me.lbl_use_djelatnik.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_use_djelatnik.ForeColor = System.Drawing.Color.Blue
        Me.lbl_use_djelatnik.Location = New System.Drawing.Point(607, 53)
        Me.lbl_use_djelatnik.Name = "lbl_use_djelatnik"
        Me.lbl_use_djelatnik.Size = New System.Drawing.Size(42, 16)
        Me.lbl_use_djelatnik.TabIndex = 23
        Me.lbl_use_djelatnik.Text = "XDA"
        '
        'lbl_use_narucitelj
        '
        Me.lbl_use_narucitelj.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_use_narucitelj.ForeColor = System.Drawing.Color.Blue
        Me.lbl_use_narucitelj.Location = New System.Drawing.Point(607, 104)
        Me.lbl_use_narucitelj.Name = "lbl_use_narucitelj"
        Me.lbl_use_narucitelj.Size = New System.Drawing.Size(42, 16)
        Me.lbl_use_narucitelj.TabIndex = 29
        Me.lbl_use_narucitelj.Text = "XDA"
        '
        'lbl_use_R1R2
        '
        Me.lbl_use_R1R2.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_use_R1R2.ForeColor = System.Drawing.Color.Blue
        Me.lbl_use_R1R2.Location = New System.Drawing.Point(607, 87)
        Me.lbl_use_R1R2.Name = "lbl_use_R1R2"
        Me.lbl_use_R1R2.Size = New System.Drawing.Size(42, 16)
        Me.lbl_use_R1R2.TabIndex = 27
        Me.lbl_use_R1R2.Text = "XDA"
        '
        'lbl_use_kasa
        '
        Me.lbl_use_kasa.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_use_kasa.ForeColor = System.Drawing.Color.Blue
        Me.lbl_use_kasa.Location = New System.Drawing.Point(607, 70)
        Me.lbl_use_kasa.Name = "lbl_use_kasa"
        Me.lbl_use_kasa.Size = New System.Drawing.Size(42, 16)
        Me.lbl_use_kasa.TabIndex = 25
        Me.lbl_use_kasa.Text = "XDA"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbl_use_komb_placanje)
        Me.GroupBox1.Controls.Add(Me.lbl_settings_nr_zpc)
        Me.GroupBox1.Controls.Add(Me.Label30)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.lbl_paragon_prefix)
        Me.GroupBox1.Controls.Add(Me.lbl_settings_nr_izdatnica)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.lbl_settings_nr_inventure)
        Me.GroupBox1.Controls.Add(Me.lbl_naziv_prostora)
        Me.GroupBox1.Controls.Add(Me.lbl_settings_nr_primke)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label37)
        Me.GroupBox1.Controls.Add(Me.lbl_prijavljenih_paragon_racuna)
        Me.GroupBox1.Controls.Add(Me.Label40)
        Me.GroupBox1.Controls.Add(Me.lbl_nakn_prijavljenih_racuna)
        Me.GroupBox1.Controls.Add(Me.Label41)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.lbl_use_popust)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.lbl_max_odstupanje_iznosa)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lbl_ukupni_period_promet)
        Me.GroupBox1.Controls.Add(Me.lbl_use_nacin_placanja)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.lbl_dnevni_promet_prosjecni)
        Me.GroupBox1.Controls.Add(Me.lbl_use_kasa)
        Me.GroupBox1.Controls.Add(Me.lbl_use_R1R2)
        Me.GroupBox1.Controls.Add(Me.lbl_broj_dana)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.lbl_use_narucitelj)
        Me.GroupBox1.Controls.Add(Me.lbl_period)
        Me.GroupBox1.Controls.Add(Me.lbl_use_djelatnik)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(661, 225)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Postavke za generiranje računa i ostalih dokumenata"
        '
        'lbl_use_komb_placanje
        '
        Me.lbl_use_komb_placanje.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_use_komb_placanje.ForeColor = System.Drawing.Color.Blue
        Me.lbl_use_komb_placanje.Location = New System.Drawing.Point(607, 36)
        Me.lbl_use_komb_placanje.Name = "lbl_use_komb_placanje"
        Me.lbl_use_komb_placanje.Size = New System.Drawing.Size(42, 16)
        Me.lbl_use_komb_placanje.TabIndex = 21
        Me.lbl_use_komb_placanje.Text = "XDA"
        '
        'lbl_settings_nr_zpc
        '
        Me.lbl_settings_nr_zpc.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_settings_nr_zpc.Location = New System.Drawing.Point(546, 199)
        Me.lbl_settings_nr_zpc.Name = "lbl_settings_nr_zpc"
        Me.lbl_settings_nr_zpc.Size = New System.Drawing.Size(103, 18)
        Me.lbl_settings_nr_zpc.TabIndex = 39
        Me.lbl_settings_nr_zpc.Text = "x34"
        Me.lbl_settings_nr_zpc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.ForeColor = System.Drawing.Color.Blue
        Me.Label30.Location = New System.Drawing.Point(443, 36)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(163, 16)
        Me.Label30.TabIndex = 20
        Me.Label30.Text = "Koriš. komb. plać.:"
        '
        'Label26
        '
        Me.Label26.Location = New System.Drawing.Point(327, 199)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(218, 18)
        Me.Label26.TabIndex = 38
        Me.Label26.Text = "Kreiranje ZPC dokumenata:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_paragon_prefix
        '
        Me.lbl_paragon_prefix.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_paragon_prefix.ForeColor = System.Drawing.Color.Green
        Me.lbl_paragon_prefix.Location = New System.Drawing.Point(136, 155)
        Me.lbl_paragon_prefix.Name = "lbl_paragon_prefix"
        Me.lbl_paragon_prefix.Size = New System.Drawing.Size(148, 16)
        Me.lbl_paragon_prefix.TabIndex = 17
        Me.lbl_paragon_prefix.Text = "X3345445655/34234/"
        '
        'lbl_settings_nr_izdatnica
        '
        Me.lbl_settings_nr_izdatnica.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_settings_nr_izdatnica.Location = New System.Drawing.Point(546, 180)
        Me.lbl_settings_nr_izdatnica.Name = "lbl_settings_nr_izdatnica"
        Me.lbl_settings_nr_izdatnica.Size = New System.Drawing.Size(103, 18)
        Me.lbl_settings_nr_izdatnica.TabIndex = 37
        Me.lbl_settings_nr_izdatnica.Text = "x34"
        Me.lbl_settings_nr_izdatnica.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.ForeColor = System.Drawing.Color.Green
        Me.Label28.Location = New System.Drawing.Point(9, 155)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(126, 16)
        Me.Label28.TabIndex = 16
        Me.Label28.Text = "Paragon prefix:"
        '
        'lbl_settings_nr_inventure
        '
        Me.lbl_settings_nr_inventure.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_settings_nr_inventure.Location = New System.Drawing.Point(546, 161)
        Me.lbl_settings_nr_inventure.Name = "lbl_settings_nr_inventure"
        Me.lbl_settings_nr_inventure.Size = New System.Drawing.Size(103, 18)
        Me.lbl_settings_nr_inventure.TabIndex = 35
        Me.lbl_settings_nr_inventure.Text = "x34"
        Me.lbl_settings_nr_inventure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_naziv_prostora
        '
        Me.lbl_naziv_prostora.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_naziv_prostora.ForeColor = System.Drawing.Color.Green
        Me.lbl_naziv_prostora.Location = New System.Drawing.Point(136, 138)
        Me.lbl_naziv_prostora.Name = "lbl_naziv_prostora"
        Me.lbl_naziv_prostora.Size = New System.Drawing.Size(148, 16)
        Me.lbl_naziv_prostora.TabIndex = 15
        Me.lbl_naziv_prostora.Text = "XPoslovnica 1"
        '
        'lbl_settings_nr_primke
        '
        Me.lbl_settings_nr_primke.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_settings_nr_primke.Location = New System.Drawing.Point(546, 142)
        Me.lbl_settings_nr_primke.Name = "lbl_settings_nr_primke"
        Me.lbl_settings_nr_primke.Size = New System.Drawing.Size(103, 18)
        Me.lbl_settings_nr_primke.TabIndex = 33
        Me.lbl_settings_nr_primke.Text = "x34"
        Me.lbl_settings_nr_primke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(9, 138)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(126, 16)
        Me.Label19.TabIndex = 14
        Me.Label19.Text = "Oznaka prostora:"
        '
        'Label37
        '
        Me.Label37.Location = New System.Drawing.Point(327, 161)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(218, 18)
        Me.Label37.TabIndex = 34
        Me.Label37.Text = "Kreiranje inventura:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_prijavljenih_paragon_racuna
        '
        Me.lbl_prijavljenih_paragon_racuna.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_prijavljenih_paragon_racuna.ForeColor = System.Drawing.Color.Green
        Me.lbl_prijavljenih_paragon_racuna.Location = New System.Drawing.Point(324, 121)
        Me.lbl_prijavljenih_paragon_racuna.Name = "lbl_prijavljenih_paragon_racuna"
        Me.lbl_prijavljenih_paragon_racuna.Size = New System.Drawing.Size(52, 16)
        Me.lbl_prijavljenih_paragon_racuna.TabIndex = 13
        Me.lbl_prijavljenih_paragon_racuna.Text = "X100"
        '
        'Label40
        '
        Me.Label40.Location = New System.Drawing.Point(327, 180)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(218, 18)
        Me.Label40.TabIndex = 36
        Me.Label40.Text = "Kreiranje izdatnica:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_nakn_prijavljenih_racuna
        '
        Me.lbl_nakn_prijavljenih_racuna.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nakn_prijavljenih_racuna.ForeColor = System.Drawing.Color.Green
        Me.lbl_nakn_prijavljenih_racuna.Location = New System.Drawing.Point(324, 104)
        Me.lbl_nakn_prijavljenih_racuna.Name = "lbl_nakn_prijavljenih_racuna"
        Me.lbl_nakn_prijavljenih_racuna.Size = New System.Drawing.Size(52, 16)
        Me.lbl_nakn_prijavljenih_racuna.TabIndex = 11
        Me.lbl_nakn_prijavljenih_racuna.Text = "X100"
        '
        'Label41
        '
        Me.Label41.Location = New System.Drawing.Point(327, 142)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(218, 18)
        Me.Label41.TabIndex = 32
        Me.Label41.Text = "Kreiranje primki:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(10, 121)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(313, 16)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Postotak prijavljenih paragon računa (%):"
        '
        'Label16
        '
        Me.Label16.ForeColor = System.Drawing.Color.Green
        Me.Label16.Location = New System.Drawing.Point(10, 104)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(313, 16)
        Me.Label16.TabIndex = 10
        Me.Label16.Text = "Postotak naknadno prijavljenih računa (%):"
        '
        'lbl_use_popust
        '
        Me.lbl_use_popust.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_use_popust.ForeColor = System.Drawing.Color.Blue
        Me.lbl_use_popust.Location = New System.Drawing.Point(607, 121)
        Me.lbl_use_popust.Name = "lbl_use_popust"
        Me.lbl_use_popust.Size = New System.Drawing.Size(42, 16)
        Me.lbl_use_popust.TabIndex = 31
        Me.lbl_use_popust.Text = "XDA"
        '
        'Label14
        '
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(443, 121)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(163, 16)
        Me.Label14.TabIndex = 30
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
        'lbl_max_odstupanje_iznosa
        '
        Me.lbl_max_odstupanje_iznosa.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_max_odstupanje_iznosa.ForeColor = System.Drawing.Color.Blue
        Me.lbl_max_odstupanje_iznosa.Location = New System.Drawing.Point(217, 87)
        Me.lbl_max_odstupanje_iznosa.Name = "lbl_max_odstupanje_iznosa"
        Me.lbl_max_odstupanje_iznosa.Size = New System.Drawing.Size(159, 16)
        Me.lbl_max_odstupanje_iznosa.TabIndex = 9
        Me.lbl_max_odstupanje_iznosa.Text = "4556"
        Me.lbl_max_odstupanje_iznosa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(10, 87)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(206, 16)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Max. pomak dnevnog total-a:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.ForeColor = System.Drawing.Color.Blue
        Me.Label6.Location = New System.Drawing.Point(10, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(184, 16)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Ukup. periodični promet:"
        '
        'lbl_ukupni_period_promet
        '
        Me.lbl_ukupni_period_promet.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupni_period_promet.ForeColor = System.Drawing.Color.Blue
        Me.lbl_ukupni_period_promet.Location = New System.Drawing.Point(195, 70)
        Me.lbl_ukupni_period_promet.Name = "lbl_ukupni_period_promet"
        Me.lbl_ukupni_period_promet.Size = New System.Drawing.Size(181, 16)
        Me.lbl_ukupni_period_promet.TabIndex = 7
        Me.lbl_ukupni_period_promet.Text = "3.334.345,34"
        '
        'lbl_use_nacin_placanja
        '
        Me.lbl_use_nacin_placanja.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_use_nacin_placanja.ForeColor = System.Drawing.Color.Blue
        Me.lbl_use_nacin_placanja.Location = New System.Drawing.Point(607, 19)
        Me.lbl_use_nacin_placanja.Name = "lbl_use_nacin_placanja"
        Me.lbl_use_nacin_placanja.Size = New System.Drawing.Size(42, 16)
        Me.lbl_use_nacin_placanja.TabIndex = 19
        Me.lbl_use_nacin_placanja.Text = "XDA"
        '
        'lbl_broj_dana
        '
        Me.lbl_broj_dana.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_broj_dana.ForeColor = System.Drawing.Color.Blue
        Me.lbl_broj_dana.Location = New System.Drawing.Point(147, 36)
        Me.lbl_broj_dana.Name = "lbl_broj_dana"
        Me.lbl_broj_dana.Size = New System.Drawing.Size(229, 16)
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
        Me.Label39.Location = New System.Drawing.Point(298, 29)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(158, 20)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "Ukupan iznos računa:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_iznos
        '
        Me.lbl_uk_iznos.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_iznos.Location = New System.Drawing.Point(457, 29)
        Me.lbl_uk_iznos.Name = "lbl_uk_iznos"
        Me.lbl_uk_iznos.Size = New System.Drawing.Size(192, 20)
        Me.lbl_uk_iznos.TabIndex = 11
        Me.lbl_uk_iznos.Text = "45.453,34"
        Me.lbl_uk_iznos.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_progress_current
        '
        Me.lbl_uk_progress_current.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_progress_current.Location = New System.Drawing.Point(9, 90)
        Me.lbl_uk_progress_current.Name = "lbl_uk_progress_current"
        Me.lbl_uk_progress_current.Size = New System.Drawing.Size(404, 20)
        Me.lbl_uk_progress_current.TabIndex = 12
        Me.lbl_uk_progress_current.Text = "2109201000012"
        Me.lbl_uk_progress_current.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.Location = New System.Drawing.Point(298, 8)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(158, 20)
        Me.Label43.TabIndex = 8
        Me.Label43.Text = "Broj broj računa:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_broj_racuna
        '
        Me.lbl_uk_broj_racuna.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_broj_racuna.Location = New System.Drawing.Point(457, 8)
        Me.lbl_uk_broj_racuna.Name = "lbl_uk_broj_racuna"
        Me.lbl_uk_broj_racuna.Size = New System.Drawing.Size(192, 20)
        Me.lbl_uk_broj_racuna.TabIndex = 9
        Me.lbl_uk_broj_racuna.Text = "345"
        Me.lbl_uk_broj_racuna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_progress_percent
        '
        Me.lbl_uk_progress_percent.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_progress_percent.Location = New System.Drawing.Point(419, 90)
        Me.lbl_uk_progress_percent.Name = "lbl_uk_progress_percent"
        Me.lbl_uk_progress_percent.Size = New System.Drawing.Size(230, 20)
        Me.lbl_uk_progress_percent.TabIndex = 13
        Me.lbl_uk_progress_percent.Text = "12/34"
        Me.lbl_uk_progress_percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ProgressBar_UkupniPodaci
        '
        Me.ProgressBar_UkupniPodaci.ForeColor = System.Drawing.Color.Red
        Me.ProgressBar_UkupniPodaci.Location = New System.Drawing.Point(14, 118)
        Me.ProgressBar_UkupniPodaci.Name = "ProgressBar_UkupniPodaci"
        Me.ProgressBar_UkupniPodaci.Size = New System.Drawing.Size(635, 12)
        Me.ProgressBar_UkupniPodaci.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar_UkupniPodaci.TabIndex = 14
        Me.ProgressBar_UkupniPodaci.Value = 54
        '
        'btn_MAIN
        '
        Me.btn_MAIN.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_MAIN.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_MAIN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_MAIN.ForeColor = System.Drawing.Color.White
        Me.btn_MAIN.Location = New System.Drawing.Point(443, 613)
        Me.btn_MAIN.Name = "btn_MAIN"
        Me.btn_MAIN.Size = New System.Drawing.Size(110, 23)
        Me.btn_MAIN.TabIndex = 5
        Me.btn_MAIN.Text = "Pokreni"
        Me.btn_MAIN.UseVisualStyleBackColor = False
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Red
        Me.lbl_main.Location = New System.Drawing.Point(8, 232)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(661, 30)
        Me.lbl_main.TabIndex = 1
        Me.lbl_main.Text = "GENERIRANJE RAČUNA U TIJEKU, PRIČEKAJTE..."
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_EXIT
        '
        Me.btn_EXIT.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btn_EXIT.BackColor = System.Drawing.Color.Red
        Me.btn_EXIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_EXIT.ForeColor = System.Drawing.Color.White
        Me.btn_EXIT.Location = New System.Drawing.Point(559, 613)
        Me.btn_EXIT.Name = "btn_EXIT"
        Me.btn_EXIT.Size = New System.Drawing.Size(110, 23)
        Me.btn_EXIT.TabIndex = 6
        Me.btn_EXIT.Text = "Izlaz"
        Me.btn_EXIT.UseVisualStyleBackColor = False
        '
        'lbl_nr_izdatnica
        '
        Me.lbl_nr_izdatnica.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr_izdatnica.Location = New System.Drawing.Point(225, 46)
        Me.lbl_nr_izdatnica.Name = "lbl_nr_izdatnica"
        Me.lbl_nr_izdatnica.Size = New System.Drawing.Size(48, 18)
        Me.lbl_nr_izdatnica.TabIndex = 5
        Me.lbl_nr_izdatnica.Text = "x34"
        Me.lbl_nr_izdatnica.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nr_inventure
        '
        Me.lbl_nr_inventure.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr_inventure.Location = New System.Drawing.Point(225, 27)
        Me.lbl_nr_inventure.Name = "lbl_nr_inventure"
        Me.lbl_nr_inventure.Size = New System.Drawing.Size(48, 18)
        Me.lbl_nr_inventure.TabIndex = 3
        Me.lbl_nr_inventure.Text = "x34"
        Me.lbl_nr_inventure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nr_primke
        '
        Me.lbl_nr_primke.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr_primke.Location = New System.Drawing.Point(225, 8)
        Me.lbl_nr_primke.Name = "lbl_nr_primke"
        Me.lbl_nr_primke.Size = New System.Drawing.Size(48, 18)
        Me.lbl_nr_primke.TabIndex = 1
        Me.lbl_nr_primke.Text = "x34"
        Me.lbl_nr_primke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(6, 27)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(218, 18)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Broj kreiranih inventura:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(6, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(218, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Broj kreiranih izdatnica:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(6, 8)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(218, 18)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Broj kreiranih primki:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_sub_description2
        '
        Me.lbl_sub_description2.AutoEllipsis = True
        Me.lbl_sub_description2.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_sub_description2.ForeColor = System.Drawing.Color.DarkBlue
        Me.lbl_sub_description2.Location = New System.Drawing.Point(9, 11)
        Me.lbl_sub_description2.Name = "lbl_sub_description2"
        Me.lbl_sub_description2.Size = New System.Drawing.Size(641, 24)
        Me.lbl_sub_description2.TabIndex = 0
        Me.lbl_sub_description2.Text = "KREIRANJE SKLADIŠTA U TIJEKU, PRIČEKAJTE TRENUTAK..."
        Me.lbl_sub_description2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_nr_zpc
        '
        Me.lbl_nr_zpc.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nr_zpc.Location = New System.Drawing.Point(225, 65)
        Me.lbl_nr_zpc.Name = "lbl_nr_zpc"
        Me.lbl_nr_zpc.Size = New System.Drawing.Size(48, 18)
        Me.lbl_nr_zpc.TabIndex = 7
        Me.lbl_nr_zpc.Text = "x34"
        Me.lbl_nr_zpc.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(6, 65)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(218, 18)
        Me.Label22.TabIndex = 6
        Me.Label22.Text = "Broj kreiranih ZPC dok.:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'panel_wait_documents
        '
        Me.panel_wait_documents.Controls.Add(Me.lbl_sub_description2)
        Me.panel_wait_documents.Location = New System.Drawing.Point(8, 413)
        Me.panel_wait_documents.Name = "panel_wait_documents"
        Me.panel_wait_documents.Size = New System.Drawing.Size(661, 47)
        Me.panel_wait_documents.TabIndex = 3
        '
        'Panel_TrenutniNadnevak
        '
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.ProgressBar_TrenutniNadnevak)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.lbl_tn_progress_current)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.Label4)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.Label35)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.lbl_tn_progress_percent)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.lbl_tn_ukupan_iznos)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.lbl_tn_nadnevak)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.Label31)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.lbl_tn_ocekivani_promet)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.lbl_tn_br_generiranih_racuna)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.Label27)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.Label29)
        Me.Panel_TrenutniNadnevak.Controls.Add(Me.lbl_tn_generirani_promet)
        Me.Panel_TrenutniNadnevak.Location = New System.Drawing.Point(8, 265)
        Me.Panel_TrenutniNadnevak.Name = "Panel_TrenutniNadnevak"
        Me.Panel_TrenutniNadnevak.Size = New System.Drawing.Size(661, 144)
        Me.Panel_TrenutniNadnevak.TabIndex = 2
        '
        'Panel_UkupniPodaci
        '
        Me.Panel_UkupniPodaci.Controls.Add(Me.Label43)
        Me.Panel_UkupniPodaci.Controls.Add(Me.lbl_uk_progress_current)
        Me.Panel_UkupniPodaci.Controls.Add(Me.ProgressBar_UkupniPodaci)
        Me.Panel_UkupniPodaci.Controls.Add(Me.lbl_nr_zpc)
        Me.Panel_UkupniPodaci.Controls.Add(Me.lbl_uk_iznos)
        Me.Panel_UkupniPodaci.Controls.Add(Me.Label22)
        Me.Panel_UkupniPodaci.Controls.Add(Me.lbl_uk_progress_percent)
        Me.Panel_UkupniPodaci.Controls.Add(Me.lbl_nr_izdatnica)
        Me.Panel_UkupniPodaci.Controls.Add(Me.Label39)
        Me.Panel_UkupniPodaci.Controls.Add(Me.lbl_nr_inventure)
        Me.Panel_UkupniPodaci.Controls.Add(Me.lbl_uk_broj_racuna)
        Me.Panel_UkupniPodaci.Controls.Add(Me.lbl_nr_primke)
        Me.Panel_UkupniPodaci.Controls.Add(Me.Label13)
        Me.Panel_UkupniPodaci.Controls.Add(Me.Label12)
        Me.Panel_UkupniPodaci.Controls.Add(Me.Label5)
        Me.Panel_UkupniPodaci.Location = New System.Drawing.Point(8, 464)
        Me.Panel_UkupniPodaci.Name = "Panel_UkupniPodaci"
        Me.Panel_UkupniPodaci.Size = New System.Drawing.Size(661, 139)
        Me.Panel_UkupniPodaci.TabIndex = 4
        '
        'frm_TestPodaci_GENERATOR_RACUNA_PROGRESS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(677, 642)
        Me.Controls.Add(Me.btn_MAIN)
        Me.Controls.Add(Me.btn_EXIT)
        Me.Controls.Add(Me.Panel_UkupniPodaci)
        Me.Controls.Add(Me.Panel_TrenutniNadnevak)
        Me.Controls.Add(Me.panel_wait_documents)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_TestPodaci_GENERATOR_RACUNA_PROGRESS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Generiranje računa i ostalih dokumenata"
        Me.GroupBox1.ResumeLayout(False)
        Me.panel_wait_documents.ResumeLayout(False)
        Me.Panel_TrenutniNadnevak.ResumeLayout(False)
        Me.Panel_UkupniPodaci.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
