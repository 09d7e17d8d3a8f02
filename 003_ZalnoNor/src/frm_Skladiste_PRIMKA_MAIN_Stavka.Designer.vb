Partial Class frm_Skladiste_PRIMKA_MAIN_Stavka
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_PRIMKA_MAIN_Stavka))
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lblStat_1 = New System.Windows.Forms.Label
        Me.lblStat_2 = New System.Windows.Forms.Label
        Me.lblStat_6 = New System.Windows.Forms.Label
        Me.lblStat_5 = New System.Windows.Forms.Label
        Me.lblStat_9 = New System.Windows.Forms.Label
        Me.lblStat_10 = New System.Windows.Forms.Label
        Me.lblStat_7 = New System.Windows.Forms.Label
        Me.lblStat_8 = New System.Windows.Forms.Label
        Me.lblStat_13 = New System.Windows.Forms.Label
        Me.lblStat_14 = New System.Windows.Forms.Label
        Me.lblStat_15 = New System.Windows.Forms.Label
        Me.txt_kupljena_kolicina = New System.Windows.Forms.TextBox
        Me.lbl_sir_naziv = New System.Windows.Forms.Label
        Me.lbl_sir_JMJ = New System.Windows.Forms.Label
        Me.txt_kup_pdv_grupa = New System.Windows.Forms.TextBox
        Me.txt_kup_rabat_posto = New System.Windows.Forms.TextBox
        Me.txt_tot_osnovica = New System.Windows.Forms.TextBox
        Me.txt_tot_ukupno = New System.Windows.Forms.TextBox
        Me.lbl_kupljena_kolicina = New System.Windows.Forms.Label
        Me.lbl_kup_pdv_grupa = New System.Windows.Forms.Label
        Me.lbl_osnovna_nab_cijena = New System.Windows.Forms.Label
        Me.lbl_tot_osnovica = New System.Windows.Forms.Label
        Me.lbl_tot_pdv = New System.Windows.Forms.Label
        Me.lbl_tot_ukupno = New System.Windows.Forms.Label
        Me.lbl_kup_rabat_posto = New System.Windows.Forms.Label
        Me.lbl_jed_cijena_netto = New System.Windows.Forms.Label
        Me.lbl_kup_rabat_iznos = New System.Windows.Forms.Label
        Me.GroupBox_Sirovina = New System.Windows.Forms.GroupBox
        Me.UltraButton_STANJE_INFO = New Infragistics.Win.Misc.UltraButton
        Me.lblStat_19 = New System.Windows.Forms.Label
        Me.lbl_sir_pov_nak = New System.Windows.Forms.Label
        Me.lblStat_3 = New System.Windows.Forms.Label
        Me.lbl_sir_kategorija = New System.Windows.Forms.Label
        Me.GroupBox_Ukupno = New System.Windows.Forms.GroupBox
        Me.lblStat_18 = New System.Windows.Forms.Label
        Me.txt_tot_pov_nak = New System.Windows.Forms.TextBox
        Me.lblStat_16 = New System.Windows.Forms.Label
        Me.lbl_tot_rabat = New System.Windows.Forms.Label
        Me.lbl_tot_pov_nak = New System.Windows.Forms.Label
        Me.lbl_jed_cijena_bruto = New System.Windows.Forms.Label
        Me.lblStat_12 = New System.Windows.Forms.Label
        Me.lbl_jed_cijena_pdv = New System.Windows.Forms.Label
        Me.lblStat_11 = New System.Windows.Forms.Label
        Me.lbl_kup_pdv_postotak = New System.Windows.Forms.Label
        Me.lbl_kup_pdv_ID = New System.Windows.Forms.Label
        Me.lbl_F_options_1 = New System.Windows.Forms.Label
        Me.lbl_F_options_2 = New System.Windows.Forms.Label
        Me.GroupBox_Nabava = New System.Windows.Forms.GroupBox
        Me.txt_osnovna_nab_cijena = New System.Windows.Forms.TextBox
        Me.GroupBox_Rabat = New System.Windows.Forms.GroupBox
        Me.GroupBox_PDV_grupa = New System.Windows.Forms.GroupBox
        Me.UltraButton_PDV_Select = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_PDV_Clear = New Infragistics.Win.Misc.UltraButton
        Me.GroupBox_JedCijene = New System.Windows.Forms.GroupBox
        Me.txt_jed_cijena_netto = New System.Windows.Forms.TextBox
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton
        Me.GroupBox_Sirovina.SuspendLayout()
        Me.GroupBox_Ukupno.SuspendLayout()
        Me.GroupBox_Nabava.SuspendLayout()
        Me.GroupBox_Rabat.SuspendLayout()
        Me.GroupBox_PDV_grupa.SuspendLayout()
        Me.GroupBox_JedCijene.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblStat_1
        '
        Me.lblStat_1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_1.Location = New System.Drawing.Point(16, 41)
        Me.lblStat_1.Name = "lblStat_1"
        Me.lblStat_1.Size = New System.Drawing.Size(115, 20)
        Me.lblStat_1.TabIndex = 0
        Me.lblStat_1.Text = "x Naziv sirovine:"
        Me.lblStat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStat_2
        '
        Me.lblStat_2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_2.Location = New System.Drawing.Point(16, 71)
        Me.lblStat_2.Name = "lblStat_2"
        Me.lblStat_2.Size = New System.Drawing.Size(115, 20)
        Me.lblStat_2.TabIndex = 2
        Me.lblStat_2.Text = "x JMJ:"
        Me.lblStat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStat_6
        '
        Me.lblStat_6.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_6.Location = New System.Drawing.Point(12, 22)
        Me.lblStat_6.Name = "lblStat_6"
        Me.lblStat_6.Size = New System.Drawing.Size(124, 28)
        Me.lblStat_6.TabIndex = 0
        Me.lblStat_6.Text = "x Količina:"
        Me.lblStat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_5
        '
        Me.lblStat_5.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_5.Location = New System.Drawing.Point(326, 22)
        Me.lblStat_5.Name = "lblStat_5"
        Me.lblStat_5.Size = New System.Drawing.Size(126, 28)
        Me.lblStat_5.TabIndex = 3
        Me.lblStat_5.Text = "x Osn. cijena:"
        Me.lblStat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_9
        '
        Me.lblStat_9.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_9.Location = New System.Drawing.Point(12, 22)
        Me.lblStat_9.Name = "lblStat_9"
        Me.lblStat_9.Size = New System.Drawing.Size(124, 28)
        Me.lblStat_9.TabIndex = 0
        Me.lblStat_9.Text = "x pdv grupa:"
        Me.lblStat_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_10
        '
        Me.lblStat_10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_10.Location = New System.Drawing.Point(97, 21)
        Me.lblStat_10.Name = "lblStat_10"
        Me.lblStat_10.Size = New System.Drawing.Size(130, 22)
        Me.lblStat_10.TabIndex = 0
        Me.lblStat_10.Text = "x Jed. cijena netto:"
        Me.lblStat_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStat_7
        '
        Me.lblStat_7.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_7.Location = New System.Drawing.Point(12, 22)
        Me.lblStat_7.Name = "lblStat_7"
        Me.lblStat_7.Size = New System.Drawing.Size(124, 28)
        Me.lblStat_7.TabIndex = 0
        Me.lblStat_7.Text = "x Rabat (%):"
        Me.lblStat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_8
        '
        Me.lblStat_8.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_8.Location = New System.Drawing.Point(356, 22)
        Me.lblStat_8.Name = "lblStat_8"
        Me.lblStat_8.Size = New System.Drawing.Size(126, 28)
        Me.lblStat_8.TabIndex = 3
        Me.lblStat_8.Text = "x Rabat Izn.:"
        Me.lblStat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_13
        '
        Me.lblStat_13.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_13.Location = New System.Drawing.Point(12, 66)
        Me.lblStat_13.Name = "lblStat_13"
        Me.lblStat_13.Size = New System.Drawing.Size(140, 28)
        Me.lblStat_13.TabIndex = 3
        Me.lblStat_13.Text = "x Osnovica:"
        Me.lblStat_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_14
        '
        Me.lblStat_14.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_14.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_14.Location = New System.Drawing.Point(360, 56)
        Me.lblStat_14.Name = "lblStat_14"
        Me.lblStat_14.Size = New System.Drawing.Size(121, 28)
        Me.lblStat_14.TabIndex = 11
        Me.lblStat_14.Text = "x PDV:"
        Me.lblStat_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_15
        '
        Me.lblStat_15.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_15.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_15.Location = New System.Drawing.Point(12, 106)
        Me.lblStat_15.Name = "lblStat_15"
        Me.lblStat_15.Size = New System.Drawing.Size(140, 28)
        Me.lblStat_15.TabIndex = 6
        Me.lblStat_15.Text = "x Ukupno:"
        Me.lblStat_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_kupljena_kolicina
        '
        Me.txt_kupljena_kolicina.BackColor = System.Drawing.Color.White
        Me.txt_kupljena_kolicina.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_kupljena_kolicina.ForeColor = System.Drawing.Color.Black
        Me.txt_kupljena_kolicina.Location = New System.Drawing.Point(140, 20)
        Me.txt_kupljena_kolicina.MaxLength = 20
        Me.txt_kupljena_kolicina.Name = "txt_kupljena_kolicina"
        Me.txt_kupljena_kolicina.Size = New System.Drawing.Size(158, 30)
        Me.txt_kupljena_kolicina.TabIndex = 2
        Me.txt_kupljena_kolicina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_sir_naziv
        '
        Me.lbl_sir_naziv.AutoEllipsis = True
        Me.lbl_sir_naziv.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sir_naziv.ForeColor = System.Drawing.Color.White
        Me.lbl_sir_naziv.Location = New System.Drawing.Point(132, 19)
        Me.lbl_sir_naziv.Name = "lbl_sir_naziv"
        Me.lbl_sir_naziv.Size = New System.Drawing.Size(490, 51)
        Me.lbl_sir_naziv.TabIndex = 1
        Me.lbl_sir_naziv.Text = "x Naziv sirovine"
        Me.lbl_sir_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sir_JMJ
        '
        Me.lbl_sir_JMJ.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sir_JMJ.ForeColor = System.Drawing.Color.White
        Me.lbl_sir_JMJ.Location = New System.Drawing.Point(132, 71)
        Me.lbl_sir_JMJ.Name = "lbl_sir_JMJ"
        Me.lbl_sir_JMJ.Size = New System.Drawing.Size(86, 20)
        Me.lbl_sir_JMJ.TabIndex = 3
        Me.lbl_sir_JMJ.Text = "kg"
        Me.lbl_sir_JMJ.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_kup_pdv_grupa
        '
        Me.txt_kup_pdv_grupa.BackColor = System.Drawing.Color.White
        Me.txt_kup_pdv_grupa.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_kup_pdv_grupa.ForeColor = System.Drawing.Color.Black
        Me.txt_kup_pdv_grupa.Location = New System.Drawing.Point(140, 20)
        Me.txt_kup_pdv_grupa.Name = "txt_kup_pdv_grupa"
        Me.txt_kup_pdv_grupa.ReadOnly = True
        Me.txt_kup_pdv_grupa.Size = New System.Drawing.Size(341, 30)
        Me.txt_kup_pdv_grupa.TabIndex = 1
        Me.txt_kup_pdv_grupa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_kup_rabat_posto
        '
        Me.txt_kup_rabat_posto.BackColor = System.Drawing.Color.White
        Me.txt_kup_rabat_posto.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_kup_rabat_posto.ForeColor = System.Drawing.Color.Black
        Me.txt_kup_rabat_posto.Location = New System.Drawing.Point(140, 20)
        Me.txt_kup_rabat_posto.Name = "txt_kup_rabat_posto"
        Me.txt_kup_rabat_posto.Size = New System.Drawing.Size(158, 30)
        Me.txt_kup_rabat_posto.TabIndex = 2
        Me.txt_kup_rabat_posto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_tot_osnovica
        '
        Me.txt_tot_osnovica.BackColor = System.Drawing.Color.White
        Me.txt_tot_osnovica.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_tot_osnovica.ForeColor = System.Drawing.Color.Black
        Me.txt_tot_osnovica.Location = New System.Drawing.Point(156, 65)
        Me.txt_tot_osnovica.Name = "txt_tot_osnovica"
        Me.txt_tot_osnovica.Size = New System.Drawing.Size(158, 30)
        Me.txt_tot_osnovica.TabIndex = 5
        Me.txt_tot_osnovica.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_tot_ukupno
        '
        Me.txt_tot_ukupno.AcceptsTab = True
        Me.txt_tot_ukupno.BackColor = System.Drawing.Color.White
        Me.txt_tot_ukupno.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_tot_ukupno.ForeColor = System.Drawing.Color.Black
        Me.txt_tot_ukupno.Location = New System.Drawing.Point(156, 104)
        Me.txt_tot_ukupno.Name = "txt_tot_ukupno"
        Me.txt_tot_ukupno.Size = New System.Drawing.Size(158, 30)
        Me.txt_tot_ukupno.TabIndex = 8
        Me.txt_tot_ukupno.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_kupljena_kolicina
        '
        Me.lbl_kupljena_kolicina.AutoEllipsis = True
        Me.lbl_kupljena_kolicina.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kupljena_kolicina.ForeColor = System.Drawing.Color.White
        Me.lbl_kupljena_kolicina.Location = New System.Drawing.Point(137, 22)
        Me.lbl_kupljena_kolicina.Name = "lbl_kupljena_kolicina"
        Me.lbl_kupljena_kolicina.Size = New System.Drawing.Size(138, 28)
        Me.lbl_kupljena_kolicina.TabIndex = 1
        Me.lbl_kupljena_kolicina.Text = "40,90"
        Me.lbl_kupljena_kolicina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_kup_pdv_grupa
        '
        Me.lbl_kup_pdv_grupa.AutoEllipsis = True
        Me.lbl_kup_pdv_grupa.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kup_pdv_grupa.ForeColor = System.Drawing.Color.White
        Me.lbl_kup_pdv_grupa.Location = New System.Drawing.Point(137, 22)
        Me.lbl_kup_pdv_grupa.Name = "lbl_kup_pdv_grupa"
        Me.lbl_kup_pdv_grupa.Size = New System.Drawing.Size(345, 28)
        Me.lbl_kup_pdv_grupa.TabIndex = 2
        Me.lbl_kup_pdv_grupa.Text = "40,90"
        Me.lbl_kup_pdv_grupa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_osnovna_nab_cijena
        '
        Me.lbl_osnovna_nab_cijena.AutoEllipsis = True
        Me.lbl_osnovna_nab_cijena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_osnovna_nab_cijena.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_osnovna_nab_cijena.Location = New System.Drawing.Point(452, 22)
        Me.lbl_osnovna_nab_cijena.Name = "lbl_osnovna_nab_cijena"
        Me.lbl_osnovna_nab_cijena.Size = New System.Drawing.Size(169, 28)
        Me.lbl_osnovna_nab_cijena.TabIndex = 4
        Me.lbl_osnovna_nab_cijena.Text = "40,90"
        Me.lbl_osnovna_nab_cijena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_tot_osnovica
        '
        Me.lbl_tot_osnovica.AutoEllipsis = True
        Me.lbl_tot_osnovica.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tot_osnovica.ForeColor = System.Drawing.Color.White
        Me.lbl_tot_osnovica.Location = New System.Drawing.Point(153, 66)
        Me.lbl_tot_osnovica.Name = "lbl_tot_osnovica"
        Me.lbl_tot_osnovica.Size = New System.Drawing.Size(138, 28)
        Me.lbl_tot_osnovica.TabIndex = 4
        Me.lbl_tot_osnovica.Text = "40,90"
        Me.lbl_tot_osnovica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_tot_pdv
        '
        Me.lbl_tot_pdv.AutoEllipsis = True
        Me.lbl_tot_pdv.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tot_pdv.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_tot_pdv.Location = New System.Drawing.Point(483, 56)
        Me.lbl_tot_pdv.Name = "lbl_tot_pdv"
        Me.lbl_tot_pdv.Size = New System.Drawing.Size(138, 28)
        Me.lbl_tot_pdv.TabIndex = 12
        Me.lbl_tot_pdv.Text = "40,90"
        Me.lbl_tot_pdv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_tot_ukupno
        '
        Me.lbl_tot_ukupno.AutoEllipsis = True
        Me.lbl_tot_ukupno.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tot_ukupno.ForeColor = System.Drawing.Color.White
        Me.lbl_tot_ukupno.Location = New System.Drawing.Point(153, 106)
        Me.lbl_tot_ukupno.Name = "lbl_tot_ukupno"
        Me.lbl_tot_ukupno.Size = New System.Drawing.Size(138, 28)
        Me.lbl_tot_ukupno.TabIndex = 7
        Me.lbl_tot_ukupno.Text = "40,90"
        Me.lbl_tot_ukupno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_kup_rabat_posto
        '
        Me.lbl_kup_rabat_posto.AutoEllipsis = True
        Me.lbl_kup_rabat_posto.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kup_rabat_posto.ForeColor = System.Drawing.Color.White
        Me.lbl_kup_rabat_posto.Location = New System.Drawing.Point(137, 22)
        Me.lbl_kup_rabat_posto.Name = "lbl_kup_rabat_posto"
        Me.lbl_kup_rabat_posto.Size = New System.Drawing.Size(138, 28)
        Me.lbl_kup_rabat_posto.TabIndex = 1
        Me.lbl_kup_rabat_posto.Text = "40,90"
        Me.lbl_kup_rabat_posto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_jed_cijena_netto
        '
        Me.lbl_jed_cijena_netto.AutoEllipsis = True
        Me.lbl_jed_cijena_netto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_jed_cijena_netto.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_jed_cijena_netto.Location = New System.Drawing.Point(94, 44)
        Me.lbl_jed_cijena_netto.Name = "lbl_jed_cijena_netto"
        Me.lbl_jed_cijena_netto.Size = New System.Drawing.Size(130, 22)
        Me.lbl_jed_cijena_netto.TabIndex = 1
        Me.lbl_jed_cijena_netto.Text = "40,90"
        Me.lbl_jed_cijena_netto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_kup_rabat_iznos
        '
        Me.lbl_kup_rabat_iznos.AutoEllipsis = True
        Me.lbl_kup_rabat_iznos.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kup_rabat_iznos.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_kup_rabat_iznos.Location = New System.Drawing.Point(483, 22)
        Me.lbl_kup_rabat_iznos.Name = "lbl_kup_rabat_iznos"
        Me.lbl_kup_rabat_iznos.Size = New System.Drawing.Size(138, 28)
        Me.lbl_kup_rabat_iznos.TabIndex = 4
        Me.lbl_kup_rabat_iznos.Text = "40,90"
        Me.lbl_kup_rabat_iznos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox_Sirovina
        '
        Me.GroupBox_Sirovina.Controls.Add(Me.UltraButton_STANJE_INFO)
        Me.GroupBox_Sirovina.Controls.Add(Me.lblStat_19)
        Me.GroupBox_Sirovina.Controls.Add(Me.lbl_sir_pov_nak)
        Me.GroupBox_Sirovina.Controls.Add(Me.lblStat_3)
        Me.GroupBox_Sirovina.Controls.Add(Me.lbl_sir_kategorija)
        Me.GroupBox_Sirovina.Controls.Add(Me.lblStat_1)
        Me.GroupBox_Sirovina.Controls.Add(Me.lblStat_2)
        Me.GroupBox_Sirovina.Controls.Add(Me.lbl_sir_naziv)
        Me.GroupBox_Sirovina.Controls.Add(Me.lbl_sir_JMJ)
        Me.GroupBox_Sirovina.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Sirovina.Location = New System.Drawing.Point(12, 10)
        Me.GroupBox_Sirovina.Name = "GroupBox_Sirovina"
        Me.GroupBox_Sirovina.Size = New System.Drawing.Size(631, 124)
        Me.GroupBox_Sirovina.TabIndex = 0
        Me.GroupBox_Sirovina.TabStop = False
        Me.GroupBox_Sirovina.Text = "x Podaci o sirovini"
        '
        'UltraButton_STANJE_INFO
        '
        Me.UltraButton_STANJE_INFO.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.BoldAsString = "True"
        Appearance14.ForeColor = System.Drawing.Color.White
        Appearance14.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_STANJE_INFO.Appearance = Appearance14
        Me.UltraButton_STANJE_INFO.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_STANJE_INFO.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_STANJE_INFO.Location = New System.Drawing.Point(558, 79)
        Me.UltraButton_STANJE_INFO.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_STANJE_INFO.Name = "UltraButton_STANJE_INFO"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_STANJE_INFO.PressedAppearance = Appearance16
        Me.UltraButton_STANJE_INFO.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_STANJE_INFO.TabIndex = 6
        Me.UltraButton_STANJE_INFO.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lblStat_19
        '
        Me.lblStat_19.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_19.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_19.Location = New System.Drawing.Point(19, 92)
        Me.lblStat_19.Name = "lblStat_19"
        Me.lblStat_19.Size = New System.Drawing.Size(308, 20)
        Me.lblStat_19.TabIndex = 6
        Me.lblStat_19.Text = "x Povratna naknada po JMJ:"
        Me.lblStat_19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_sir_pov_nak
        '
        Me.lbl_sir_pov_nak.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sir_pov_nak.ForeColor = System.Drawing.Color.White
        Me.lbl_sir_pov_nak.Location = New System.Drawing.Point(328, 92)
        Me.lbl_sir_pov_nak.Name = "lbl_sir_pov_nak"
        Me.lbl_sir_pov_nak.Size = New System.Drawing.Size(224, 20)
        Me.lbl_sir_pov_nak.TabIndex = 7
        Me.lbl_sir_pov_nak.Text = "x 0,50"
        Me.lbl_sir_pov_nak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_3
        '
        Me.lblStat_3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_3.Location = New System.Drawing.Point(220, 71)
        Me.lblStat_3.Name = "lblStat_3"
        Me.lblStat_3.Size = New System.Drawing.Size(107, 20)
        Me.lblStat_3.TabIndex = 4
        Me.lblStat_3.Text = "x Kategorija:"
        Me.lblStat_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_sir_kategorija
        '
        Me.lbl_sir_kategorija.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sir_kategorija.ForeColor = System.Drawing.Color.White
        Me.lbl_sir_kategorija.Location = New System.Drawing.Point(328, 71)
        Me.lbl_sir_kategorija.Name = "lbl_sir_kategorija"
        Me.lbl_sir_kategorija.Size = New System.Drawing.Size(224, 20)
        Me.lbl_sir_kategorija.TabIndex = 5
        Me.lbl_sir_kategorija.Text = "kg"
        Me.lbl_sir_kategorija.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_Ukupno
        '
        Me.GroupBox_Ukupno.Controls.Add(Me.lblStat_18)
        Me.GroupBox_Ukupno.Controls.Add(Me.txt_tot_pov_nak)
        Me.GroupBox_Ukupno.Controls.Add(Me.lblStat_16)
        Me.GroupBox_Ukupno.Controls.Add(Me.lbl_tot_rabat)
        Me.GroupBox_Ukupno.Controls.Add(Me.lblStat_15)
        Me.GroupBox_Ukupno.Controls.Add(Me.lblStat_13)
        Me.GroupBox_Ukupno.Controls.Add(Me.lblStat_14)
        Me.GroupBox_Ukupno.Controls.Add(Me.lbl_tot_pdv)
        Me.GroupBox_Ukupno.Controls.Add(Me.txt_tot_osnovica)
        Me.GroupBox_Ukupno.Controls.Add(Me.txt_tot_ukupno)
        Me.GroupBox_Ukupno.Controls.Add(Me.lbl_tot_pov_nak)
        Me.GroupBox_Ukupno.Controls.Add(Me.lbl_tot_osnovica)
        Me.GroupBox_Ukupno.Controls.Add(Me.lbl_tot_ukupno)
        Me.GroupBox_Ukupno.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Ukupno.Location = New System.Drawing.Point(12, 418)
        Me.GroupBox_Ukupno.Name = "GroupBox_Ukupno"
        Me.GroupBox_Ukupno.Size = New System.Drawing.Size(631, 148)
        Me.GroupBox_Ukupno.TabIndex = 5
        Me.GroupBox_Ukupno.TabStop = False
        Me.GroupBox_Ukupno.Text = "x Ukupni podaci:"
        '
        'lblStat_18
        '
        Me.lblStat_18.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_18.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_18.Location = New System.Drawing.Point(12, 26)
        Me.lblStat_18.Name = "lblStat_18"
        Me.lblStat_18.Size = New System.Drawing.Size(140, 28)
        Me.lblStat_18.TabIndex = 0
        Me.lblStat_18.Text = "x Uk. pov.nak.:"
        Me.lblStat_18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_tot_pov_nak
        '
        Me.txt_tot_pov_nak.BackColor = System.Drawing.Color.White
        Me.txt_tot_pov_nak.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_tot_pov_nak.ForeColor = System.Drawing.Color.Black
        Me.txt_tot_pov_nak.Location = New System.Drawing.Point(156, 25)
        Me.txt_tot_pov_nak.Name = "txt_tot_pov_nak"
        Me.txt_tot_pov_nak.Size = New System.Drawing.Size(158, 30)
        Me.txt_tot_pov_nak.TabIndex = 2
        Me.txt_tot_pov_nak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStat_16
        '
        Me.lblStat_16.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_16.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_16.Location = New System.Drawing.Point(360, 26)
        Me.lblStat_16.Name = "lblStat_16"
        Me.lblStat_16.Size = New System.Drawing.Size(121, 28)
        Me.lblStat_16.TabIndex = 9
        Me.lblStat_16.Text = "x Uk. rabat:"
        Me.lblStat_16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tot_rabat
        '
        Me.lbl_tot_rabat.AutoEllipsis = True
        Me.lbl_tot_rabat.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tot_rabat.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_tot_rabat.Location = New System.Drawing.Point(483, 26)
        Me.lbl_tot_rabat.Name = "lbl_tot_rabat"
        Me.lbl_tot_rabat.Size = New System.Drawing.Size(138, 28)
        Me.lbl_tot_rabat.TabIndex = 10
        Me.lbl_tot_rabat.Text = "40,90"
        Me.lbl_tot_rabat.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_tot_pov_nak
        '
        Me.lbl_tot_pov_nak.AutoEllipsis = True
        Me.lbl_tot_pov_nak.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tot_pov_nak.ForeColor = System.Drawing.Color.White
        Me.lbl_tot_pov_nak.Location = New System.Drawing.Point(153, 26)
        Me.lbl_tot_pov_nak.Name = "lbl_tot_pov_nak"
        Me.lbl_tot_pov_nak.Size = New System.Drawing.Size(138, 28)
        Me.lbl_tot_pov_nak.TabIndex = 1
        Me.lbl_tot_pov_nak.Text = "40,90"
        Me.lbl_tot_pov_nak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_jed_cijena_bruto
        '
        Me.lbl_jed_cijena_bruto.AutoEllipsis = True
        Me.lbl_jed_cijena_bruto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_jed_cijena_bruto.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_jed_cijena_bruto.Location = New System.Drawing.Point(385, 44)
        Me.lbl_jed_cijena_bruto.Name = "lbl_jed_cijena_bruto"
        Me.lbl_jed_cijena_bruto.Size = New System.Drawing.Size(141, 22)
        Me.lbl_jed_cijena_bruto.TabIndex = 6
        Me.lbl_jed_cijena_bruto.Text = "40,90"
        Me.lbl_jed_cijena_bruto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStat_12
        '
        Me.lblStat_12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_12.Location = New System.Drawing.Point(388, 21)
        Me.lblStat_12.Name = "lblStat_12"
        Me.lblStat_12.Size = New System.Drawing.Size(141, 22)
        Me.lblStat_12.TabIndex = 5
        Me.lblStat_12.Text = "x Jed. cijena bruto:"
        Me.lblStat_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_jed_cijena_pdv
        '
        Me.lbl_jed_cijena_pdv.AutoEllipsis = True
        Me.lbl_jed_cijena_pdv.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_jed_cijena_pdv.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_jed_cijena_pdv.Location = New System.Drawing.Point(251, 45)
        Me.lbl_jed_cijena_pdv.Name = "lbl_jed_cijena_pdv"
        Me.lbl_jed_cijena_pdv.Size = New System.Drawing.Size(118, 22)
        Me.lbl_jed_cijena_pdv.TabIndex = 4
        Me.lbl_jed_cijena_pdv.Text = "40,90"
        Me.lbl_jed_cijena_pdv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStat_11
        '
        Me.lblStat_11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_11.Location = New System.Drawing.Point(254, 22)
        Me.lblStat_11.Name = "lblStat_11"
        Me.lblStat_11.Size = New System.Drawing.Size(118, 22)
        Me.lblStat_11.TabIndex = 3
        Me.lblStat_11.Text = "x Jed. PDV:"
        Me.lblStat_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_kup_pdv_postotak
        '
        Me.lbl_kup_pdv_postotak.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kup_pdv_postotak.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_kup_pdv_postotak.Location = New System.Drawing.Point(598, 20)
        Me.lbl_kup_pdv_postotak.Name = "lbl_kup_pdv_postotak"
        Me.lbl_kup_pdv_postotak.Size = New System.Drawing.Size(30, 28)
        Me.lbl_kup_pdv_postotak.TabIndex = 5
        Me.lbl_kup_pdv_postotak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_kup_pdv_postotak.Visible = False
        '
        'lbl_kup_pdv_ID
        '
        Me.lbl_kup_pdv_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kup_pdv_ID.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_kup_pdv_ID.Location = New System.Drawing.Point(572, 20)
        Me.lbl_kup_pdv_ID.Name = "lbl_kup_pdv_ID"
        Me.lbl_kup_pdv_ID.Size = New System.Drawing.Size(25, 28)
        Me.lbl_kup_pdv_ID.TabIndex = 4
        Me.lbl_kup_pdv_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_kup_pdv_ID.Visible = False
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 633)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(654, 26)
        Me.lbl_F_options_1.TabIndex = 6
        Me.lbl_F_options_1.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 607)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(654, 26)
        Me.lbl_F_options_2.TabIndex = 7
        Me.lbl_F_options_2.Text = "xx ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox_Nabava
        '
        Me.GroupBox_Nabava.Controls.Add(Me.lblStat_5)
        Me.GroupBox_Nabava.Controls.Add(Me.lblStat_6)
        Me.GroupBox_Nabava.Controls.Add(Me.txt_osnovna_nab_cijena)
        Me.GroupBox_Nabava.Controls.Add(Me.lbl_osnovna_nab_cijena)
        Me.GroupBox_Nabava.Controls.Add(Me.txt_kupljena_kolicina)
        Me.GroupBox_Nabava.Controls.Add(Me.lbl_kupljena_kolicina)
        Me.GroupBox_Nabava.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Nabava.Location = New System.Drawing.Point(12, 206)
        Me.GroupBox_Nabava.Name = "GroupBox_Nabava"
        Me.GroupBox_Nabava.Size = New System.Drawing.Size(631, 60)
        Me.GroupBox_Nabava.TabIndex = 2
        Me.GroupBox_Nabava.TabStop = False
        Me.GroupBox_Nabava.Text = "x Podaci o sirovini"
        '
        'txt_osnovna_nab_cijena
        '
        Me.txt_osnovna_nab_cijena.BackColor = System.Drawing.Color.White
        Me.txt_osnovna_nab_cijena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_osnovna_nab_cijena.ForeColor = System.Drawing.Color.Black
        Me.txt_osnovna_nab_cijena.Location = New System.Drawing.Point(458, 20)
        Me.txt_osnovna_nab_cijena.Name = "txt_osnovna_nab_cijena"
        Me.txt_osnovna_nab_cijena.Size = New System.Drawing.Size(163, 30)
        Me.txt_osnovna_nab_cijena.TabIndex = 5
        Me.txt_osnovna_nab_cijena.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox_Rabat
        '
        Me.GroupBox_Rabat.Controls.Add(Me.txt_kup_rabat_posto)
        Me.GroupBox_Rabat.Controls.Add(Me.lblStat_7)
        Me.GroupBox_Rabat.Controls.Add(Me.lblStat_8)
        Me.GroupBox_Rabat.Controls.Add(Me.lbl_kup_rabat_posto)
        Me.GroupBox_Rabat.Controls.Add(Me.lbl_kup_rabat_iznos)
        Me.GroupBox_Rabat.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Rabat.Location = New System.Drawing.Point(12, 272)
        Me.GroupBox_Rabat.Name = "GroupBox_Rabat"
        Me.GroupBox_Rabat.Size = New System.Drawing.Size(631, 60)
        Me.GroupBox_Rabat.TabIndex = 3
        Me.GroupBox_Rabat.TabStop = False
        Me.GroupBox_Rabat.Text = "x Rabat"
        '
        'GroupBox_PDV_grupa
        '
        Me.GroupBox_PDV_grupa.Controls.Add(Me.UltraButton_PDV_Select)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.UltraButton_PDV_Clear)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.txt_kup_pdv_grupa)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.lblStat_9)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.lbl_kup_pdv_grupa)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.lbl_kup_pdv_ID)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.lbl_kup_pdv_postotak)
        Me.GroupBox_PDV_grupa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_PDV_grupa.Location = New System.Drawing.Point(12, 140)
        Me.GroupBox_PDV_grupa.Name = "GroupBox_PDV_grupa"
        Me.GroupBox_PDV_grupa.Size = New System.Drawing.Size(631, 60)
        Me.GroupBox_PDV_grupa.TabIndex = 1
        Me.GroupBox_PDV_grupa.TabStop = False
        Me.GroupBox_PDV_grupa.Text = "x PDV grupa"
        '
        'UltraButton_PDV_Select
        '
        Me.UltraButton_PDV_Select.AcceptsFocus = False
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_PDV_Select.Appearance = Appearance2
        Me.UltraButton_PDV_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_PDV_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_PDV_Select.Location = New System.Drawing.Point(489, 19)
        Me.UltraButton_PDV_Select.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_PDV_Select.Name = "UltraButton_PDV_Select"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PDV_Select.PressedAppearance = Appearance4
        Me.UltraButton_PDV_Select.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_PDV_Select.TabIndex = 2
        Me.UltraButton_PDV_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_PDV_Clear
        '
        Me.UltraButton_PDV_Clear.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        Appearance6.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_PDV_Clear.Appearance = Appearance6
        Me.UltraButton_PDV_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_PDV_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_PDV_Clear.Location = New System.Drawing.Point(558, 19)
        Me.UltraButton_PDV_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_PDV_Clear.Name = "UltraButton_PDV_Clear"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PDV_Clear.PressedAppearance = Appearance8
        Me.UltraButton_PDV_Clear.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_PDV_Clear.TabIndex = 3
        Me.UltraButton_PDV_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'GroupBox_JedCijene
        '
        Me.GroupBox_JedCijene.Controls.Add(Me.txt_jed_cijena_netto)
        Me.GroupBox_JedCijene.Controls.Add(Me.lblStat_10)
        Me.GroupBox_JedCijene.Controls.Add(Me.lbl_jed_cijena_bruto)
        Me.GroupBox_JedCijene.Controls.Add(Me.lblStat_12)
        Me.GroupBox_JedCijene.Controls.Add(Me.lblStat_11)
        Me.GroupBox_JedCijene.Controls.Add(Me.lbl_jed_cijena_pdv)
        Me.GroupBox_JedCijene.Controls.Add(Me.lbl_jed_cijena_netto)
        Me.GroupBox_JedCijene.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_JedCijene.Location = New System.Drawing.Point(12, 338)
        Me.GroupBox_JedCijene.Name = "GroupBox_JedCijene"
        Me.GroupBox_JedCijene.Size = New System.Drawing.Size(631, 74)
        Me.GroupBox_JedCijene.TabIndex = 4
        Me.GroupBox_JedCijene.TabStop = False
        Me.GroupBox_JedCijene.Text = "x Jedinicne cijene"
        '
        'txt_jed_cijena_netto
        '
        Me.txt_jed_cijena_netto.BackColor = System.Drawing.Color.White
        Me.txt_jed_cijena_netto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_jed_cijena_netto.ForeColor = System.Drawing.Color.Black
        Me.txt_jed_cijena_netto.Location = New System.Drawing.Point(140, 44)
        Me.txt_jed_cijena_netto.Name = "txt_jed_cijena_netto"
        Me.txt_jed_cijena_netto.Size = New System.Drawing.Size(84, 23)
        Me.txt_jed_cijena_netto.TabIndex = 2
        Me.txt_jed_cijena_netto.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance10
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(141, 580)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance12
        Me.UltraButton_down.Size = New System.Drawing.Size(122, 72)
        Me.UltraButton_down.TabIndex = 9
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance13
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(268, 580)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance15
        Me.UltraButton_up.Size = New System.Drawing.Size(122, 72)
        Me.UltraButton_up.TabIndex = 10
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.ForeColor = System.Drawing.Color.Gray
        Appearance17.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance17
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(13, 580)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance18
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(122, 72)
        Me.UltraButton_Keyboard.TabIndex = 8
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance19
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(523, 580)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance20
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(122, 72)
        Me.UltraButton_Cancel.TabIndex = 12
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.White
        Appearance21.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance21
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(395, 580)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance22
        Me.UltraButton_OK.Size = New System.Drawing.Size(122, 72)
        Me.UltraButton_OK.TabIndex = 11
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Skladiste_PRIMKA_MAIN_Stavka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(655, 660)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.GroupBox_JedCijene)
        Me.Controls.Add(Me.GroupBox_PDV_grupa)
        Me.Controls.Add(Me.GroupBox_Rabat)
        Me.Controls.Add(Me.GroupBox_Nabava)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.GroupBox_Ukupno)
        Me.Controls.Add(Me.GroupBox_Sirovina)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_PRIMKA_MAIN_Stavka"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_PRIMKA_MAIN_Stavka"
        Me.GroupBox_Sirovina.ResumeLayout(False)
        Me.GroupBox_Ukupno.ResumeLayout(False)
        Me.GroupBox_Ukupno.PerformLayout()
        Me.GroupBox_Nabava.ResumeLayout(False)
        Me.GroupBox_Nabava.PerformLayout()
        Me.GroupBox_Rabat.ResumeLayout(False)
        Me.GroupBox_Rabat.PerformLayout()
        Me.GroupBox_PDV_grupa.ResumeLayout(False)
        Me.GroupBox_PDV_grupa.PerformLayout()
        Me.GroupBox_JedCijene.ResumeLayout(False)
        Me.GroupBox_JedCijene.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
