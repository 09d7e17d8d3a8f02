Partial Class frm_Service_Info_LICENCA_Main
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Service_Info_LICENCA_Main))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
        Me.lbl_main = New System.Windows.Forms.Label
        Me.lbl_activation_code = New System.Windows.Forms.Label
        Me.lbl_stat_2_1 = New System.Windows.Forms.Label
        Me.lbl_stat_2_2 = New System.Windows.Forms.Label
        Me.lbl_stat_4_3 = New System.Windows.Forms.Label
        Me.lbl_stat_2_3 = New System.Windows.Forms.Label
        Me.lbl_stat_1_4 = New System.Windows.Forms.Label
        Me.lbl_stat_1_3 = New System.Windows.Forms.Label
        Me.lbl_stat_1_2 = New System.Windows.Forms.Label
        Me.lbl_stat_1_1 = New System.Windows.Forms.Label
        Me.lbl_stat_2_6 = New System.Windows.Forms.Label
        Me.lbl_stat_2_4 = New System.Windows.Forms.Label
        Me.lbl_stat_2_9 = New System.Windows.Forms.Label
        Me.lbl_stat_2_8 = New System.Windows.Forms.Label
        Me.lbl_stat_3_5 = New System.Windows.Forms.Label
        Me.lbl_stat_3_2 = New System.Windows.Forms.Label
        Me.lbl_datum_registracije = New System.Windows.Forms.Label
        Me.lbl_tip_objekta = New System.Windows.Forms.Label
        Me.lbl_adresa_objekta_naziv = New System.Windows.Forms.Label
        Me.lbl_postanski_broj_objekta = New System.Windows.Forms.Label
        Me.lbl_naziv_objekta = New System.Windows.Forms.Label
        Me.lbl_naziv_tvrtke = New System.Windows.Forms.Label
        Me.lbl_adresa_tvrtke_naziv = New System.Windows.Forms.Label
        Me.lbl_vlasnik = New System.Windows.Forms.Label
        Me.lbl_postanski_broj_tvrtke = New System.Windows.Forms.Label
        Me.lbl_tel = New System.Windows.Forms.Label
        Me.lbl_oib = New System.Windows.Forms.Label
        Me.lbl_fax = New System.Windows.Forms.Label
        Me.lbl_stolovi = New System.Windows.Forms.Label
        Me.lbl_narudzba = New System.Windows.Forms.Label
        Me.lbl_stat_main_3 = New System.Windows.Forms.Label
        Me.lbl_stat_main_1 = New System.Windows.Forms.Label
        Me.lbl_stat_main_2 = New System.Windows.Forms.Label
        Me.lbl_stat_4_11 = New System.Windows.Forms.Label
        Me.lbl_calc_hardware_ID = New System.Windows.Forms.Label
        Me.txt_narudzba = New System.Windows.Forms.TextBox
        Me.txt_stolovi = New System.Windows.Forms.TextBox
        Me.txt_tip_objekta = New System.Windows.Forms.TextBox
        Me.txt_naziv_tvrtke = New System.Windows.Forms.TextBox
        Me.txt_adresa_tvrtke_naziv = New System.Windows.Forms.TextBox
        Me.txt_postanski_broj_tvrtke = New System.Windows.Forms.TextBox
        Me.txt_vlasnik = New System.Windows.Forms.TextBox
        Me.txt_oib = New System.Windows.Forms.TextBox
        Me.txt_tel = New System.Windows.Forms.TextBox
        Me.txt_fax = New System.Windows.Forms.TextBox
        Me.txt_postanski_broj_objekta = New System.Windows.Forms.TextBox
        Me.txt_adresa_objekta_naziv = New System.Windows.Forms.TextBox
        Me.txt_naziv_objekta = New System.Windows.Forms.TextBox
        Me.lbl_main_hardware_ID = New System.Windows.Forms.Label
        Me.lbl_stat_4_9 = New System.Windows.Forms.Label
        Me.lbl_stat_4_10 = New System.Windows.Forms.Label
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton
        Me.lbl_admin_oib = New System.Windows.Forms.Label
        Me.lbl_stat_9_2 = New System.Windows.Forms.Label
        Me.UltraButton_TestData = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_OnlineReg = New Infragistics.Win.Misc.UltraButton
        Me.txt_skladiste = New System.Windows.Forms.TextBox
        Me.lbl_skladiste = New System.Windows.Forms.Label
        Me.lbl_stat_3_7 = New System.Windows.Forms.Label
        Me.txt_android = New System.Windows.Forms.TextBox
        Me.lbl_android = New System.Windows.Forms.Label
        Me.lbl_stat_3_8 = New System.Windows.Forms.Label
        Me.txt_IBAN = New System.Windows.Forms.TextBox
        Me.lbl_IBAN = New System.Windows.Forms.Label
        Me.lbl_stat_2_10 = New System.Windows.Forms.Label
        Me.picbox_bluePOS = New System.Windows.Forms.PictureBox
        Me.txt_add_demo_licenca = New System.Windows.Forms.TextBox
        Me.lbl_stat_10_1 = New System.Windows.Forms.Label
        Me.lbl_add_demo_licenca = New System.Windows.Forms.Label
        Me.lbl_stat_9_1 = New System.Windows.Forms.Label
        Me.lbl_admin_name = New System.Windows.Forms.Label
        Me.lab_F_options = New System.Windows.Forms.Label
        Me.lbl_stat_8_5 = New System.Windows.Forms.Label
        Me.txt_napomena = New System.Windows.Forms.TextBox
        Me.UltraButton_Izmjena = New Infragistics.Win.Misc.UltraButton
        Me.lbl_stat_9_3 = New System.Windows.Forms.Label
        Me.lbl_lic_ID = New System.Windows.Forms.Label
        Me.txt_adresa_objekta_broj = New System.Windows.Forms.TextBox
        Me.lbl_stat_1_5 = New System.Windows.Forms.Label
        Me.lbl_adresa_objekta_broj = New System.Windows.Forms.Label
        Me.txt_mjesto_objekta = New System.Windows.Forms.TextBox
        Me.lbl_stat_1_6 = New System.Windows.Forms.Label
        Me.lbl_mjesto_objekta = New System.Windows.Forms.Label
        Me.txt_mjesto_tvrtke = New System.Windows.Forms.TextBox
        Me.lbl_stat_2_12 = New System.Windows.Forms.Label
        Me.lbl_mjesto_tvrtke = New System.Windows.Forms.Label
        Me.txt_adresa_tvrtke_broj = New System.Windows.Forms.TextBox
        Me.lbl_stat_2_11 = New System.Windows.Forms.Label
        Me.lbl_adresa_tvrtke_broj = New System.Windows.Forms.Label
        Me.lbl_program_type = New System.Windows.Forms.Label
        Me.lbl_stat_main_5 = New System.Windows.Forms.Label
        Me.lbl_korisnik_type = New System.Windows.Forms.Label
        Me.txt_kontakt_osoba = New System.Windows.Forms.TextBox
        Me.lbl_kontakt_osoba = New System.Windows.Forms.Label
        Me.lbl_stat_11_1 = New System.Windows.Forms.Label
        Me.txt_kontakt_email = New System.Windows.Forms.TextBox
        Me.txt_kontakt_mob = New System.Windows.Forms.TextBox
        Me.lbl_kontakt_email = New System.Windows.Forms.Label
        Me.lbl_kontakt_mob = New System.Windows.Forms.Label
        Me.lbl_stat_11_3 = New System.Windows.Forms.Label
        Me.lbl_stat_11_2 = New System.Windows.Forms.Label
        Me.lbl_korisnik_type_int = New System.Windows.Forms.Label
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton
        Me.txt_korisnik_type = New System.Windows.Forms.TextBox
        Me.lbl_program_type_int = New System.Windows.Forms.Label
        Me.lbl_stat_main_4 = New System.Windows.Forms.Label
        Me.txt_program_type = New System.Windows.Forms.TextBox
        Me.lbl_stat_main_8 = New System.Windows.Forms.Label
        Me.lbl_stat_main_9 = New System.Windows.Forms.Label
        Me.txt_licenca_type = New System.Windows.Forms.TextBox
        Me.lbl_licenca_type_int = New System.Windows.Forms.Label
        Me.lbl_stat_main_7 = New System.Windows.Forms.Label
        Me.lbl_licenca_type = New System.Windows.Forms.Label
        Me.UltraCalendarLookMain = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UltraCalendarInfoMain_START = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarInfoMain_END = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalCombo_Datum_Lic_END = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.UltraCalCombo_Datum_Lic_START = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.lbl_stat_7_2 = New System.Windows.Forms.Label
        Me.lbl_stat_7_1 = New System.Windows.Forms.Label
        Me.lbl_licenca_start = New System.Windows.Forms.Label
        Me.lbl_licenca_end = New System.Windows.Forms.Label
        Me.lbl_stat_main_10 = New System.Windows.Forms.Label
        Me.lbl_program_status = New System.Windows.Forms.Label
        CType(Me.picbox_bluePOS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalCombo_Datum_Lic_END, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraCalCombo_Datum_Lic_START, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.Location = New System.Drawing.Point(9, 0)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(726, 44)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x LICENCA PROGRAMA JE ISTEKLA ILI NIJE VALJANA MOZE STATI"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_activation_code
        '
        Me.lbl_activation_code.AutoEllipsis = True
        Me.lbl_activation_code.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_activation_code.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_activation_code.Location = New System.Drawing.Point(683, 394)
        Me.lbl_activation_code.Name = "lbl_activation_code"
        Me.lbl_activation_code.Size = New System.Drawing.Size(231, 18)
        Me.lbl_activation_code.TabIndex = 109
        Me.lbl_activation_code.Text = "Text goes here"
        Me.lbl_activation_code.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_1
        '
        Me.lbl_stat_2_1.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_2_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2_1.Location = New System.Drawing.Point(227, 247)
        Me.lbl_stat_2_1.Name = "lbl_stat_2_1"
        Me.lbl_stat_2_1.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_2_1.TabIndex = 53
        Me.lbl_stat_2_1.Text = "x Naziv tvrtke:"
        Me.lbl_stat_2_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_2
        '
        Me.lbl_stat_2_2.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_2_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2_2.Location = New System.Drawing.Point(227, 272)
        Me.lbl_stat_2_2.Name = "lbl_stat_2_2"
        Me.lbl_stat_2_2.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_2_2.TabIndex = 56
        Me.lbl_stat_2_2.Text = "xAdresa naziv:"
        Me.lbl_stat_2_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4_3
        '
        Me.lbl_stat_4_3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat_4_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4_3.Location = New System.Drawing.Point(563, 375)
        Me.lbl_stat_4_3.Name = "lbl_stat_4_3"
        Me.lbl_stat_4_3.Size = New System.Drawing.Size(119, 18)
        Me.lbl_stat_4_3.TabIndex = 106
        Me.lbl_stat_4_3.Text = "x Datum registrac.:"
        Me.lbl_stat_4_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_3
        '
        Me.lbl_stat_2_3.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_2_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2_3.Location = New System.Drawing.Point(227, 322)
        Me.lbl_stat_2_3.Name = "lbl_stat_2_3"
        Me.lbl_stat_2_3.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_2_3.TabIndex = 62
        Me.lbl_stat_2_3.Text = "xPošta:"
        Me.lbl_stat_2_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_4
        '
        Me.lbl_stat_1_4.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_1_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1_4.Location = New System.Drawing.Point(227, 171)
        Me.lbl_stat_1_4.Name = "lbl_stat_1_4"
        Me.lbl_stat_1_4.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_1_4.TabIndex = 46
        Me.lbl_stat_1_4.Text = "xPošta:"
        Me.lbl_stat_1_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_3
        '
        Me.lbl_stat_1_3.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_1_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1_3.Location = New System.Drawing.Point(227, 121)
        Me.lbl_stat_1_3.Name = "lbl_stat_1_3"
        Me.lbl_stat_1_3.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_1_3.TabIndex = 40
        Me.lbl_stat_1_3.Text = "xAdresa naziv:"
        Me.lbl_stat_1_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_2
        '
        Me.lbl_stat_1_2.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_1_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1_2.Location = New System.Drawing.Point(227, 96)
        Me.lbl_stat_1_2.Name = "lbl_stat_1_2"
        Me.lbl_stat_1_2.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_1_2.TabIndex = 37
        Me.lbl_stat_1_2.Text = "x Naziv objekta:"
        Me.lbl_stat_1_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_1
        '
        Me.lbl_stat_1_1.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_1_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1_1.Location = New System.Drawing.Point(227, 71)
        Me.lbl_stat_1_1.Name = "lbl_stat_1_1"
        Me.lbl_stat_1_1.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_1_1.TabIndex = 34
        Me.lbl_stat_1_1.Text = "x Tip objekta:"
        Me.lbl_stat_1_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_6
        '
        Me.lbl_stat_2_6.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_2_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2_6.Location = New System.Drawing.Point(227, 397)
        Me.lbl_stat_2_6.Name = "lbl_stat_2_6"
        Me.lbl_stat_2_6.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_2_6.TabIndex = 71
        Me.lbl_stat_2_6.Text = "x OIB broj:"
        Me.lbl_stat_2_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_4
        '
        Me.lbl_stat_2_4.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_2_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2_4.Location = New System.Drawing.Point(227, 372)
        Me.lbl_stat_2_4.Name = "lbl_stat_2_4"
        Me.lbl_stat_2_4.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_2_4.TabIndex = 68
        Me.lbl_stat_2_4.Text = "x Vlasnik:"
        Me.lbl_stat_2_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_9
        '
        Me.lbl_stat_2_9.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_2_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2_9.Location = New System.Drawing.Point(227, 472)
        Me.lbl_stat_2_9.Name = "lbl_stat_2_9"
        Me.lbl_stat_2_9.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_2_9.TabIndex = 80
        Me.lbl_stat_2_9.Text = "x Fax:"
        Me.lbl_stat_2_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_8
        '
        Me.lbl_stat_2_8.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_2_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2_8.Location = New System.Drawing.Point(227, 447)
        Me.lbl_stat_2_8.Name = "lbl_stat_2_8"
        Me.lbl_stat_2_8.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_2_8.TabIndex = 77
        Me.lbl_stat_2_8.Text = "x Telefon:"
        Me.lbl_stat_2_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3_5
        '
        Me.lbl_stat_3_5.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_3_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3_5.Location = New System.Drawing.Point(5, 418)
        Me.lbl_stat_3_5.Name = "lbl_stat_3_5"
        Me.lbl_stat_3_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_3_5.Size = New System.Drawing.Size(140, 24)
        Me.lbl_stat_3_5.TabIndex = 24
        Me.lbl_stat_3_5.Text = "x Narudžba:"
        Me.lbl_stat_3_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3_2
        '
        Me.lbl_stat_3_2.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_3_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3_2.Location = New System.Drawing.Point(5, 391)
        Me.lbl_stat_3_2.Name = "lbl_stat_3_2"
        Me.lbl_stat_3_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_3_2.Size = New System.Drawing.Size(140, 24)
        Me.lbl_stat_3_2.TabIndex = 21
        Me.lbl_stat_3_2.Text = "x Stolovi:"
        Me.lbl_stat_3_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datum_registracije
        '
        Me.lbl_datum_registracije.AutoEllipsis = True
        Me.lbl_datum_registracije.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum_registracije.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_datum_registracije.Location = New System.Drawing.Point(683, 375)
        Me.lbl_datum_registracije.Name = "lbl_datum_registracije"
        Me.lbl_datum_registracije.Size = New System.Drawing.Size(231, 18)
        Me.lbl_datum_registracije.TabIndex = 107
        Me.lbl_datum_registracije.Text = "Text goes here"
        Me.lbl_datum_registracije.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tip_objekta
        '
        Me.lbl_tip_objekta.AutoEllipsis = True
        Me.lbl_tip_objekta.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tip_objekta.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_tip_objekta.Location = New System.Drawing.Point(342, 71)
        Me.lbl_tip_objekta.Name = "lbl_tip_objekta"
        Me.lbl_tip_objekta.Size = New System.Drawing.Size(220, 24)
        Me.lbl_tip_objekta.TabIndex = 36
        Me.lbl_tip_objekta.Text = "Text goes here"
        Me.lbl_tip_objekta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_adresa_objekta_naziv
        '
        Me.lbl_adresa_objekta_naziv.AutoEllipsis = True
        Me.lbl_adresa_objekta_naziv.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_adresa_objekta_naziv.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_adresa_objekta_naziv.Location = New System.Drawing.Point(342, 121)
        Me.lbl_adresa_objekta_naziv.Name = "lbl_adresa_objekta_naziv"
        Me.lbl_adresa_objekta_naziv.Size = New System.Drawing.Size(220, 24)
        Me.lbl_adresa_objekta_naziv.TabIndex = 42
        Me.lbl_adresa_objekta_naziv.Text = "Text goes here"
        Me.lbl_adresa_objekta_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_postanski_broj_objekta
        '
        Me.lbl_postanski_broj_objekta.AutoEllipsis = True
        Me.lbl_postanski_broj_objekta.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_postanski_broj_objekta.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_postanski_broj_objekta.Location = New System.Drawing.Point(342, 171)
        Me.lbl_postanski_broj_objekta.Name = "lbl_postanski_broj_objekta"
        Me.lbl_postanski_broj_objekta.Size = New System.Drawing.Size(220, 24)
        Me.lbl_postanski_broj_objekta.TabIndex = 48
        Me.lbl_postanski_broj_objekta.Text = "Text goes here"
        Me.lbl_postanski_broj_objekta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_naziv_objekta
        '
        Me.lbl_naziv_objekta.AutoEllipsis = True
        Me.lbl_naziv_objekta.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_naziv_objekta.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_naziv_objekta.Location = New System.Drawing.Point(342, 96)
        Me.lbl_naziv_objekta.Name = "lbl_naziv_objekta"
        Me.lbl_naziv_objekta.Size = New System.Drawing.Size(220, 24)
        Me.lbl_naziv_objekta.TabIndex = 39
        Me.lbl_naziv_objekta.Text = "Text goes here"
        Me.lbl_naziv_objekta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_naziv_tvrtke
        '
        Me.lbl_naziv_tvrtke.AutoEllipsis = True
        Me.lbl_naziv_tvrtke.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_naziv_tvrtke.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_naziv_tvrtke.Location = New System.Drawing.Point(342, 247)
        Me.lbl_naziv_tvrtke.Name = "lbl_naziv_tvrtke"
        Me.lbl_naziv_tvrtke.Size = New System.Drawing.Size(220, 24)
        Me.lbl_naziv_tvrtke.TabIndex = 55
        Me.lbl_naziv_tvrtke.Text = "Text goes here"
        Me.lbl_naziv_tvrtke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_adresa_tvrtke_naziv
        '
        Me.lbl_adresa_tvrtke_naziv.AutoEllipsis = True
        Me.lbl_adresa_tvrtke_naziv.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_adresa_tvrtke_naziv.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_adresa_tvrtke_naziv.Location = New System.Drawing.Point(342, 272)
        Me.lbl_adresa_tvrtke_naziv.Name = "lbl_adresa_tvrtke_naziv"
        Me.lbl_adresa_tvrtke_naziv.Size = New System.Drawing.Size(220, 24)
        Me.lbl_adresa_tvrtke_naziv.TabIndex = 58
        Me.lbl_adresa_tvrtke_naziv.Text = "Text goes here"
        Me.lbl_adresa_tvrtke_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_vlasnik
        '
        Me.lbl_vlasnik.AutoEllipsis = True
        Me.lbl_vlasnik.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_vlasnik.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_vlasnik.Location = New System.Drawing.Point(342, 372)
        Me.lbl_vlasnik.Name = "lbl_vlasnik"
        Me.lbl_vlasnik.Size = New System.Drawing.Size(220, 24)
        Me.lbl_vlasnik.TabIndex = 70
        Me.lbl_vlasnik.Text = "Text goes here"
        Me.lbl_vlasnik.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_postanski_broj_tvrtke
        '
        Me.lbl_postanski_broj_tvrtke.AutoEllipsis = True
        Me.lbl_postanski_broj_tvrtke.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_postanski_broj_tvrtke.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_postanski_broj_tvrtke.Location = New System.Drawing.Point(342, 322)
        Me.lbl_postanski_broj_tvrtke.Name = "lbl_postanski_broj_tvrtke"
        Me.lbl_postanski_broj_tvrtke.Size = New System.Drawing.Size(220, 24)
        Me.lbl_postanski_broj_tvrtke.TabIndex = 64
        Me.lbl_postanski_broj_tvrtke.Text = "Text goes here"
        Me.lbl_postanski_broj_tvrtke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_tel
        '
        Me.lbl_tel.AutoEllipsis = True
        Me.lbl_tel.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_tel.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_tel.Location = New System.Drawing.Point(342, 447)
        Me.lbl_tel.Name = "lbl_tel"
        Me.lbl_tel.Size = New System.Drawing.Size(220, 24)
        Me.lbl_tel.TabIndex = 79
        Me.lbl_tel.Text = "Text goes here"
        Me.lbl_tel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_oib
        '
        Me.lbl_oib.AutoEllipsis = True
        Me.lbl_oib.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_oib.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_oib.Location = New System.Drawing.Point(342, 397)
        Me.lbl_oib.Name = "lbl_oib"
        Me.lbl_oib.Size = New System.Drawing.Size(220, 24)
        Me.lbl_oib.TabIndex = 73
        Me.lbl_oib.Text = "Text goes here"
        Me.lbl_oib.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_fax
        '
        Me.lbl_fax.AutoEllipsis = True
        Me.lbl_fax.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_fax.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_fax.Location = New System.Drawing.Point(342, 472)
        Me.lbl_fax.Name = "lbl_fax"
        Me.lbl_fax.Size = New System.Drawing.Size(220, 24)
        Me.lbl_fax.TabIndex = 82
        Me.lbl_fax.Text = "Text goes here"
        Me.lbl_fax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stolovi
        '
        Me.lbl_stolovi.AutoEllipsis = True
        Me.lbl_stolovi.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_stolovi.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stolovi.Location = New System.Drawing.Point(146, 391)
        Me.lbl_stolovi.Name = "lbl_stolovi"
        Me.lbl_stolovi.Size = New System.Drawing.Size(50, 24)
        Me.lbl_stolovi.TabIndex = 23
        Me.lbl_stolovi.Text = "xDA"
        Me.lbl_stolovi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_narudzba
        '
        Me.lbl_narudzba.AutoEllipsis = True
        Me.lbl_narudzba.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_narudzba.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_narudzba.Location = New System.Drawing.Point(146, 418)
        Me.lbl_narudzba.Name = "lbl_narudzba"
        Me.lbl_narudzba.Size = New System.Drawing.Size(50, 24)
        Me.lbl_narudzba.TabIndex = 26
        Me.lbl_narudzba.Text = "xDA"
        Me.lbl_narudzba.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_main_3
        '
        Me.lbl_stat_main_3.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_stat_main_3.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_main_3.Location = New System.Drawing.Point(5, 364)
        Me.lbl_stat_main_3.Name = "lbl_stat_main_3"
        Me.lbl_stat_main_3.Size = New System.Drawing.Size(191, 24)
        Me.lbl_stat_main_3.TabIndex = 119
        Me.lbl_stat_main_3.Text = "x Postavke programa"
        Me.lbl_stat_main_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_main_1
        '
        Me.lbl_stat_main_1.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_main_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_main_1.Location = New System.Drawing.Point(227, 45)
        Me.lbl_stat_main_1.Name = "lbl_stat_main_1"
        Me.lbl_stat_main_1.Size = New System.Drawing.Size(335, 24)
        Me.lbl_stat_main_1.TabIndex = 33
        Me.lbl_stat_main_1.Text = "x Podaci o objektu"
        Me.lbl_stat_main_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_main_2
        '
        Me.lbl_stat_main_2.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_main_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_main_2.Location = New System.Drawing.Point(227, 222)
        Me.lbl_stat_main_2.Name = "lbl_stat_main_2"
        Me.lbl_stat_main_2.Size = New System.Drawing.Size(335, 24)
        Me.lbl_stat_main_2.TabIndex = 52
        Me.lbl_stat_main_2.Text = "x Podaci o tvrtki"
        Me.lbl_stat_main_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4_11
        '
        Me.lbl_stat_4_11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4_11.Location = New System.Drawing.Point(563, 394)
        Me.lbl_stat_4_11.Name = "lbl_stat_4_11"
        Me.lbl_stat_4_11.Size = New System.Drawing.Size(119, 18)
        Me.lbl_stat_4_11.TabIndex = 108
        Me.lbl_stat_4_11.Text = "x Aktivacijski broj:"
        Me.lbl_stat_4_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_calc_hardware_ID
        '
        Me.lbl_calc_hardware_ID.AutoEllipsis = True
        Me.lbl_calc_hardware_ID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_calc_hardware_ID.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_calc_hardware_ID.Location = New System.Drawing.Point(661, 356)
        Me.lbl_calc_hardware_ID.Name = "lbl_calc_hardware_ID"
        Me.lbl_calc_hardware_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_calc_hardware_ID.Size = New System.Drawing.Size(253, 18)
        Me.lbl_calc_hardware_ID.TabIndex = 105
        Me.lbl_calc_hardware_ID.Text = "text goes here"
        Me.lbl_calc_hardware_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_narudzba
        '
        Me.txt_narudzba.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_narudzba.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_narudzba.ForeColor = System.Drawing.Color.Black
        Me.txt_narudzba.Location = New System.Drawing.Point(150, 418)
        Me.txt_narudzba.MaxLength = 1
        Me.txt_narudzba.Name = "txt_narudzba"
        Me.txt_narudzba.Size = New System.Drawing.Size(35, 23)
        Me.txt_narudzba.TabIndex = 25
        Me.txt_narudzba.Text = "x"
        '
        'txt_stolovi
        '
        Me.txt_stolovi.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_stolovi.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_stolovi.ForeColor = System.Drawing.Color.Black
        Me.txt_stolovi.Location = New System.Drawing.Point(150, 391)
        Me.txt_stolovi.MaxLength = 1
        Me.txt_stolovi.Name = "txt_stolovi"
        Me.txt_stolovi.Size = New System.Drawing.Size(35, 23)
        Me.txt_stolovi.TabIndex = 22
        Me.txt_stolovi.Text = "x"
        '
        'txt_tip_objekta
        '
        Me.txt_tip_objekta.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_tip_objekta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_tip_objekta.ForeColor = System.Drawing.Color.Black
        Me.txt_tip_objekta.Location = New System.Drawing.Point(346, 72)
        Me.txt_tip_objekta.MaxLength = 50
        Me.txt_tip_objekta.Name = "txt_tip_objekta"
        Me.txt_tip_objekta.Size = New System.Drawing.Size(210, 22)
        Me.txt_tip_objekta.TabIndex = 35
        Me.txt_tip_objekta.Text = "Text goes here"
        '
        'txt_naziv_tvrtke
        '
        Me.txt_naziv_tvrtke.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_naziv_tvrtke.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_naziv_tvrtke.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv_tvrtke.Location = New System.Drawing.Point(346, 248)
        Me.txt_naziv_tvrtke.MaxLength = 50
        Me.txt_naziv_tvrtke.Name = "txt_naziv_tvrtke"
        Me.txt_naziv_tvrtke.Size = New System.Drawing.Size(210, 22)
        Me.txt_naziv_tvrtke.TabIndex = 54
        Me.txt_naziv_tvrtke.Text = "Text goes here"
        '
        'txt_adresa_tvrtke_naziv
        '
        Me.txt_adresa_tvrtke_naziv.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_adresa_tvrtke_naziv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_adresa_tvrtke_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_adresa_tvrtke_naziv.Location = New System.Drawing.Point(346, 273)
        Me.txt_adresa_tvrtke_naziv.MaxLength = 40
        Me.txt_adresa_tvrtke_naziv.Name = "txt_adresa_tvrtke_naziv"
        Me.txt_adresa_tvrtke_naziv.Size = New System.Drawing.Size(210, 22)
        Me.txt_adresa_tvrtke_naziv.TabIndex = 57
        Me.txt_adresa_tvrtke_naziv.Text = "Text goes here"
        '
        'txt_postanski_broj_tvrtke
        '
        Me.txt_postanski_broj_tvrtke.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_postanski_broj_tvrtke.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_postanski_broj_tvrtke.ForeColor = System.Drawing.Color.Black
        Me.txt_postanski_broj_tvrtke.Location = New System.Drawing.Point(346, 323)
        Me.txt_postanski_broj_tvrtke.MaxLength = 8
        Me.txt_postanski_broj_tvrtke.Name = "txt_postanski_broj_tvrtke"
        Me.txt_postanski_broj_tvrtke.Size = New System.Drawing.Size(95, 22)
        Me.txt_postanski_broj_tvrtke.TabIndex = 63
        Me.txt_postanski_broj_tvrtke.Text = "Text goes here"
        '
        'txt_vlasnik
        '
        Me.txt_vlasnik.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_vlasnik.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_vlasnik.ForeColor = System.Drawing.Color.Black
        Me.txt_vlasnik.Location = New System.Drawing.Point(346, 373)
        Me.txt_vlasnik.MaxLength = 40
        Me.txt_vlasnik.Name = "txt_vlasnik"
        Me.txt_vlasnik.Size = New System.Drawing.Size(210, 22)
        Me.txt_vlasnik.TabIndex = 69
        Me.txt_vlasnik.Text = "Text goes here"
        '
        'txt_oib
        '
        Me.txt_oib.AcceptsTab = True
        Me.txt_oib.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_oib.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_oib.ForeColor = System.Drawing.Color.Black
        Me.txt_oib.Location = New System.Drawing.Point(346, 398)
        Me.txt_oib.MaxLength = 25
        Me.txt_oib.Name = "txt_oib"
        Me.txt_oib.Size = New System.Drawing.Size(210, 22)
        Me.txt_oib.TabIndex = 72
        Me.txt_oib.Text = "Text goes here"
        '
        'txt_tel
        '
        Me.txt_tel.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_tel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_tel.ForeColor = System.Drawing.Color.Black
        Me.txt_tel.Location = New System.Drawing.Point(346, 448)
        Me.txt_tel.MaxLength = 25
        Me.txt_tel.Name = "txt_tel"
        Me.txt_tel.Size = New System.Drawing.Size(210, 22)
        Me.txt_tel.TabIndex = 78
        Me.txt_tel.Text = "Text goes here"
        '
        'txt_fax
        '
        Me.txt_fax.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_fax.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_fax.ForeColor = System.Drawing.Color.Black
        Me.txt_fax.Location = New System.Drawing.Point(346, 473)
        Me.txt_fax.MaxLength = 25
        Me.txt_fax.Name = "txt_fax"
        Me.txt_fax.Size = New System.Drawing.Size(210, 22)
        Me.txt_fax.TabIndex = 81
        Me.txt_fax.Text = "Text goes here"
        '
        'txt_postanski_broj_objekta
        '
        Me.txt_postanski_broj_objekta.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_postanski_broj_objekta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_postanski_broj_objekta.ForeColor = System.Drawing.Color.Black
        Me.txt_postanski_broj_objekta.Location = New System.Drawing.Point(346, 171)
        Me.txt_postanski_broj_objekta.MaxLength = 8
        Me.txt_postanski_broj_objekta.Name = "txt_postanski_broj_objekta"
        Me.txt_postanski_broj_objekta.Size = New System.Drawing.Size(95, 22)
        Me.txt_postanski_broj_objekta.TabIndex = 47
        Me.txt_postanski_broj_objekta.Text = "Text goes here"
        '
        'txt_adresa_objekta_naziv
        '
        Me.txt_adresa_objekta_naziv.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_adresa_objekta_naziv.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_adresa_objekta_naziv.ForeColor = System.Drawing.Color.Black
        Me.txt_adresa_objekta_naziv.Location = New System.Drawing.Point(346, 121)
        Me.txt_adresa_objekta_naziv.MaxLength = 40
        Me.txt_adresa_objekta_naziv.Name = "txt_adresa_objekta_naziv"
        Me.txt_adresa_objekta_naziv.Size = New System.Drawing.Size(210, 22)
        Me.txt_adresa_objekta_naziv.TabIndex = 41
        Me.txt_adresa_objekta_naziv.Text = "Text goes here"
        '
        'txt_naziv_objekta
        '
        Me.txt_naziv_objekta.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_naziv_objekta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_naziv_objekta.ForeColor = System.Drawing.Color.Black
        Me.txt_naziv_objekta.Location = New System.Drawing.Point(346, 96)
        Me.txt_naziv_objekta.MaxLength = 50
        Me.txt_naziv_objekta.Name = "txt_naziv_objekta"
        Me.txt_naziv_objekta.Size = New System.Drawing.Size(210, 22)
        Me.txt_naziv_objekta.TabIndex = 38
        Me.txt_naziv_objekta.Text = "Text goes here"
        '
        'lbl_main_hardware_ID
        '
        Me.lbl_main_hardware_ID.AutoEllipsis = True
        Me.lbl_main_hardware_ID.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main_hardware_ID.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main_hardware_ID.Location = New System.Drawing.Point(661, 337)
        Me.lbl_main_hardware_ID.Name = "lbl_main_hardware_ID"
        Me.lbl_main_hardware_ID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_main_hardware_ID.Size = New System.Drawing.Size(253, 18)
        Me.lbl_main_hardware_ID.TabIndex = 103
        Me.lbl_main_hardware_ID.Text = "Text goes here"
        Me.lbl_main_hardware_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4_9
        '
        Me.lbl_stat_4_9.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat_4_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4_9.Location = New System.Drawing.Point(563, 337)
        Me.lbl_stat_4_9.Name = "lbl_stat_4_9"
        Me.lbl_stat_4_9.Size = New System.Drawing.Size(97, 18)
        Me.lbl_stat_4_9.TabIndex = 102
        Me.lbl_stat_4_9.Text = "x Broj racunala:"
        Me.lbl_stat_4_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4_10
        '
        Me.lbl_stat_4_10.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat_4_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4_10.Location = New System.Drawing.Point(563, 356)
        Me.lbl_stat_4_10.Name = "lbl_stat_4_10"
        Me.lbl_stat_4_10.Size = New System.Drawing.Size(97, 18)
        Me.lbl_stat_4_10.TabIndex = 104
        Me.lbl_stat_4_10.Text = "x Broj racunala:"
        Me.lbl_stat_4_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Me.UltraButton_Tisak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance1
        Me.UltraButton_Tisak.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(590, 519)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance2
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(140, 72)
        Me.UltraButton_Tisak.TabIndex = 117
        Me.UltraButton_Tisak.Text = "xTisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance3
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(736, 519)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance4
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(178, 72)
        Me.UltraButton_Cancel.TabIndex = 118
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_admin_oib
        '
        Me.lbl_admin_oib.AutoEllipsis = True
        Me.lbl_admin_oib.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_admin_oib.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_admin_oib.Location = New System.Drawing.Point(683, 318)
        Me.lbl_admin_oib.Name = "lbl_admin_oib"
        Me.lbl_admin_oib.Size = New System.Drawing.Size(231, 18)
        Me.lbl_admin_oib.TabIndex = 101
        Me.lbl_admin_oib.Text = "Text goes here"
        Me.lbl_admin_oib.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_9_2
        '
        Me.lbl_stat_9_2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat_9_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9_2.Location = New System.Drawing.Point(563, 318)
        Me.lbl_stat_9_2.Name = "lbl_stat_9_2"
        Me.lbl_stat_9_2.Size = New System.Drawing.Size(119, 18)
        Me.lbl_stat_9_2.TabIndex = 100
        Me.lbl_stat_9_2.Text = "x Administrator OIB:"
        Me.lbl_stat_9_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_TestData
        '
        Me.UltraButton_TestData.AcceptsFocus = False
        Me.UltraButton_TestData.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_TestData.Appearance = Appearance5
        Me.UltraButton_TestData.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.UltraButton_TestData.Location = New System.Drawing.Point(590, 519)
        Me.UltraButton_TestData.Name = "UltraButton_TestData"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_TestData.PressedAppearance = Appearance6
        Me.UltraButton_TestData.Size = New System.Drawing.Size(140, 72)
        Me.UltraButton_TestData.TabIndex = 114
        Me.UltraButton_TestData.Text = "xTestni podaci"
        Me.UltraButton_TestData.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OnlineReg
        '
        Me.UltraButton_OnlineReg.AcceptsFocus = False
        Me.UltraButton_OnlineReg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OnlineReg.Appearance = Appearance7
        Me.UltraButton_OnlineReg.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.UltraButton_OnlineReg.Location = New System.Drawing.Point(444, 519)
        Me.UltraButton_OnlineReg.Name = "UltraButton_OnlineReg"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OnlineReg.PressedAppearance = Appearance8
        Me.UltraButton_OnlineReg.Size = New System.Drawing.Size(140, 72)
        Me.UltraButton_OnlineReg.TabIndex = 116
        Me.UltraButton_OnlineReg.Text = "xOnline registracija"
        Me.UltraButton_OnlineReg.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_skladiste
        '
        Me.txt_skladiste.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_skladiste.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_skladiste.ForeColor = System.Drawing.Color.Black
        Me.txt_skladiste.Location = New System.Drawing.Point(150, 445)
        Me.txt_skladiste.MaxLength = 1
        Me.txt_skladiste.Name = "txt_skladiste"
        Me.txt_skladiste.Size = New System.Drawing.Size(35, 23)
        Me.txt_skladiste.TabIndex = 28
        Me.txt_skladiste.Text = "x"
        '
        'lbl_skladiste
        '
        Me.lbl_skladiste.AutoEllipsis = True
        Me.lbl_skladiste.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_skladiste.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_skladiste.Location = New System.Drawing.Point(146, 445)
        Me.lbl_skladiste.Name = "lbl_skladiste"
        Me.lbl_skladiste.Size = New System.Drawing.Size(50, 24)
        Me.lbl_skladiste.TabIndex = 29
        Me.lbl_skladiste.Text = "xDA"
        Me.lbl_skladiste.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3_7
        '
        Me.lbl_stat_3_7.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_3_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3_7.Location = New System.Drawing.Point(5, 445)
        Me.lbl_stat_3_7.Name = "lbl_stat_3_7"
        Me.lbl_stat_3_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_3_7.Size = New System.Drawing.Size(140, 24)
        Me.lbl_stat_3_7.TabIndex = 27
        Me.lbl_stat_3_7.Text = "x Skladiste:"
        Me.lbl_stat_3_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_android
        '
        Me.txt_android.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_android.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_android.ForeColor = System.Drawing.Color.Black
        Me.txt_android.Location = New System.Drawing.Point(150, 472)
        Me.txt_android.MaxLength = 1
        Me.txt_android.Name = "txt_android"
        Me.txt_android.Size = New System.Drawing.Size(35, 23)
        Me.txt_android.TabIndex = 31
        Me.txt_android.Text = "x"
        '
        'lbl_android
        '
        Me.lbl_android.AutoEllipsis = True
        Me.lbl_android.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_android.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_android.Location = New System.Drawing.Point(146, 472)
        Me.lbl_android.Name = "lbl_android"
        Me.lbl_android.Size = New System.Drawing.Size(50, 24)
        Me.lbl_android.TabIndex = 32
        Me.lbl_android.Text = "xDA"
        Me.lbl_android.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3_8
        '
        Me.lbl_stat_3_8.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_3_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3_8.Location = New System.Drawing.Point(5, 472)
        Me.lbl_stat_3_8.Name = "lbl_stat_3_8"
        Me.lbl_stat_3_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_3_8.Size = New System.Drawing.Size(140, 24)
        Me.lbl_stat_3_8.TabIndex = 30
        Me.lbl_stat_3_8.Text = "x Android server:"
        Me.lbl_stat_3_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_IBAN
        '
        Me.txt_IBAN.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_IBAN.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_IBAN.ForeColor = System.Drawing.Color.Black
        Me.txt_IBAN.Location = New System.Drawing.Point(346, 423)
        Me.txt_IBAN.MaxLength = 40
        Me.txt_IBAN.Name = "txt_IBAN"
        Me.txt_IBAN.Size = New System.Drawing.Size(210, 22)
        Me.txt_IBAN.TabIndex = 75
        Me.txt_IBAN.Text = "Text goes here"
        '
        'lbl_IBAN
        '
        Me.lbl_IBAN.AutoEllipsis = True
        Me.lbl_IBAN.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_IBAN.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_IBAN.Location = New System.Drawing.Point(342, 422)
        Me.lbl_IBAN.Name = "lbl_IBAN"
        Me.lbl_IBAN.Size = New System.Drawing.Size(220, 24)
        Me.lbl_IBAN.TabIndex = 76
        Me.lbl_IBAN.Text = "Text goes here"
        Me.lbl_IBAN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_10
        '
        Me.lbl_stat_2_10.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_2_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2_10.Location = New System.Drawing.Point(227, 422)
        Me.lbl_stat_2_10.Name = "lbl_stat_2_10"
        Me.lbl_stat_2_10.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_2_10.TabIndex = 74
        Me.lbl_stat_2_10.Text = "x IBAN broj:"
        Me.lbl_stat_2_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picbox_bluePOS
        '
        Me.picbox_bluePOS.Image = CType(resources.GetObject("picbox_bluePOS.Image"), System.Drawing.Image)
        Me.picbox_bluePOS.Location = New System.Drawing.Point(737, 2)
        Me.picbox_bluePOS.Name = "picbox_bluePOS"
        Me.picbox_bluePOS.Size = New System.Drawing.Size(177, 42)
        Me.picbox_bluePOS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picbox_bluePOS.TabIndex = 195
        Me.picbox_bluePOS.TabStop = False
        '
        'txt_add_demo_licenca
        '
        Me.txt_add_demo_licenca.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_add_demo_licenca.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_add_demo_licenca.ForeColor = System.Drawing.Color.Black
        Me.txt_add_demo_licenca.Location = New System.Drawing.Point(137, 335)
        Me.txt_add_demo_licenca.MaxLength = 1
        Me.txt_add_demo_licenca.Name = "txt_add_demo_licenca"
        Me.txt_add_demo_licenca.Size = New System.Drawing.Size(35, 23)
        Me.txt_add_demo_licenca.TabIndex = 19
        Me.txt_add_demo_licenca.Text = "x"
        '
        'lbl_stat_10_1
        '
        Me.lbl_stat_10_1.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_10_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_10_1.Location = New System.Drawing.Point(5, 335)
        Me.lbl_stat_10_1.Name = "lbl_stat_10_1"
        Me.lbl_stat_10_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lbl_stat_10_1.Size = New System.Drawing.Size(127, 24)
        Me.lbl_stat_10_1.TabIndex = 18
        Me.lbl_stat_10_1.Text = "x Demo licenca:"
        Me.lbl_stat_10_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_add_demo_licenca
        '
        Me.lbl_add_demo_licenca.AutoEllipsis = True
        Me.lbl_add_demo_licenca.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_add_demo_licenca.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_add_demo_licenca.Location = New System.Drawing.Point(133, 335)
        Me.lbl_add_demo_licenca.Name = "lbl_add_demo_licenca"
        Me.lbl_add_demo_licenca.Size = New System.Drawing.Size(50, 24)
        Me.lbl_add_demo_licenca.TabIndex = 20
        Me.lbl_add_demo_licenca.Text = "xDA"
        Me.lbl_add_demo_licenca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_9_1
        '
        Me.lbl_stat_9_1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat_9_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9_1.Location = New System.Drawing.Point(563, 299)
        Me.lbl_stat_9_1.Name = "lbl_stat_9_1"
        Me.lbl_stat_9_1.Size = New System.Drawing.Size(100, 18)
        Me.lbl_stat_9_1.TabIndex = 98
        Me.lbl_stat_9_1.Text = "x Administrator:"
        Me.lbl_stat_9_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_admin_name
        '
        Me.lbl_admin_name.AutoEllipsis = True
        Me.lbl_admin_name.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_admin_name.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_admin_name.Location = New System.Drawing.Point(664, 299)
        Me.lbl_admin_name.Name = "lbl_admin_name"
        Me.lbl_admin_name.Size = New System.Drawing.Size(250, 18)
        Me.lbl_admin_name.TabIndex = 99
        Me.lbl_admin_name.Text = "Text goes here"
        Me.lbl_admin_name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 570)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(920, 26)
        Me.lab_F_options.TabIndex = 112
        Me.lab_F_options.Text = "x  ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_8_5
        '
        Me.lbl_stat_8_5.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_8_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8_5.Location = New System.Drawing.Point(563, 448)
        Me.lbl_stat_8_5.Name = "lbl_stat_8_5"
        Me.lbl_stat_8_5.Size = New System.Drawing.Size(151, 24)
        Me.lbl_stat_8_5.TabIndex = 110
        Me.lbl_stat_8_5.Text = "x Napomena:"
        Me.lbl_stat_8_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_napomena
        '
        Me.txt_napomena.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_napomena.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_napomena.ForeColor = System.Drawing.Color.Black
        Me.txt_napomena.Location = New System.Drawing.Point(562, 473)
        Me.txt_napomena.MaxLength = 20
        Me.txt_napomena.Name = "txt_napomena"
        Me.txt_napomena.Size = New System.Drawing.Size(346, 22)
        Me.txt_napomena.TabIndex = 111
        Me.txt_napomena.Text = "Text goes here"
        '
        'UltraButton_Izmjena
        '
        Me.UltraButton_Izmjena.AcceptsFocus = False
        Me.UltraButton_Izmjena.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.Appearance = Appearance9
        Me.UltraButton_Izmjena.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.UltraButton_Izmjena.Location = New System.Drawing.Point(444, 519)
        Me.UltraButton_Izmjena.Name = "UltraButton_Izmjena"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Izmjena.PressedAppearance = Appearance10
        Me.UltraButton_Izmjena.Size = New System.Drawing.Size(140, 72)
        Me.UltraButton_Izmjena.TabIndex = 116
        Me.UltraButton_Izmjena.Text = "xIzmjena"
        Me.UltraButton_Izmjena.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_9_3
        '
        Me.lbl_stat_9_3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.lbl_stat_9_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9_3.Location = New System.Drawing.Point(563, 272)
        Me.lbl_stat_9_3.Name = "lbl_stat_9_3"
        Me.lbl_stat_9_3.Size = New System.Drawing.Size(35, 26)
        Me.lbl_stat_9_3.TabIndex = 96
        Me.lbl_stat_9_3.Text = "x ID:"
        Me.lbl_stat_9_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_lic_ID
        '
        Me.lbl_lic_ID.AutoEllipsis = True
        Me.lbl_lic_ID.Font = New System.Drawing.Font("Tahoma", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_lic_ID.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_lic_ID.Location = New System.Drawing.Point(599, 272)
        Me.lbl_lic_ID.Name = "lbl_lic_ID"
        Me.lbl_lic_ID.Size = New System.Drawing.Size(315, 26)
        Me.lbl_lic_ID.TabIndex = 97
        Me.lbl_lic_ID.Text = "Text goes here"
        Me.lbl_lic_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_adresa_objekta_broj
        '
        Me.txt_adresa_objekta_broj.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_adresa_objekta_broj.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_adresa_objekta_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_adresa_objekta_broj.Location = New System.Drawing.Point(346, 146)
        Me.txt_adresa_objekta_broj.MaxLength = 8
        Me.txt_adresa_objekta_broj.Name = "txt_adresa_objekta_broj"
        Me.txt_adresa_objekta_broj.Size = New System.Drawing.Size(95, 22)
        Me.txt_adresa_objekta_broj.TabIndex = 44
        Me.txt_adresa_objekta_broj.Text = "Text goes here"
        '
        'lbl_stat_1_5
        '
        Me.lbl_stat_1_5.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_1_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1_5.Location = New System.Drawing.Point(227, 146)
        Me.lbl_stat_1_5.Name = "lbl_stat_1_5"
        Me.lbl_stat_1_5.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_1_5.TabIndex = 43
        Me.lbl_stat_1_5.Text = "xAdresa broj:"
        Me.lbl_stat_1_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_adresa_objekta_broj
        '
        Me.lbl_adresa_objekta_broj.AutoEllipsis = True
        Me.lbl_adresa_objekta_broj.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_adresa_objekta_broj.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_adresa_objekta_broj.Location = New System.Drawing.Point(342, 146)
        Me.lbl_adresa_objekta_broj.Name = "lbl_adresa_objekta_broj"
        Me.lbl_adresa_objekta_broj.Size = New System.Drawing.Size(220, 24)
        Me.lbl_adresa_objekta_broj.TabIndex = 45
        Me.lbl_adresa_objekta_broj.Text = "Text goes here"
        Me.lbl_adresa_objekta_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_mjesto_objekta
        '
        Me.txt_mjesto_objekta.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_mjesto_objekta.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_mjesto_objekta.ForeColor = System.Drawing.Color.Black
        Me.txt_mjesto_objekta.Location = New System.Drawing.Point(346, 196)
        Me.txt_mjesto_objekta.MaxLength = 40
        Me.txt_mjesto_objekta.Name = "txt_mjesto_objekta"
        Me.txt_mjesto_objekta.Size = New System.Drawing.Size(210, 22)
        Me.txt_mjesto_objekta.TabIndex = 50
        Me.txt_mjesto_objekta.Text = "Text goes here"
        '
        'lbl_stat_1_6
        '
        Me.lbl_stat_1_6.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_1_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1_6.Location = New System.Drawing.Point(227, 196)
        Me.lbl_stat_1_6.Name = "lbl_stat_1_6"
        Me.lbl_stat_1_6.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_1_6.TabIndex = 49
        Me.lbl_stat_1_6.Text = "x Mjesto:"
        Me.lbl_stat_1_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_mjesto_objekta
        '
        Me.lbl_mjesto_objekta.AutoEllipsis = True
        Me.lbl_mjesto_objekta.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_mjesto_objekta.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_mjesto_objekta.Location = New System.Drawing.Point(342, 196)
        Me.lbl_mjesto_objekta.Name = "lbl_mjesto_objekta"
        Me.lbl_mjesto_objekta.Size = New System.Drawing.Size(220, 24)
        Me.lbl_mjesto_objekta.TabIndex = 51
        Me.lbl_mjesto_objekta.Text = "Text goes here"
        Me.lbl_mjesto_objekta.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_mjesto_tvrtke
        '
        Me.txt_mjesto_tvrtke.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_mjesto_tvrtke.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_mjesto_tvrtke.ForeColor = System.Drawing.Color.Black
        Me.txt_mjesto_tvrtke.Location = New System.Drawing.Point(346, 348)
        Me.txt_mjesto_tvrtke.MaxLength = 40
        Me.txt_mjesto_tvrtke.Name = "txt_mjesto_tvrtke"
        Me.txt_mjesto_tvrtke.Size = New System.Drawing.Size(210, 22)
        Me.txt_mjesto_tvrtke.TabIndex = 66
        Me.txt_mjesto_tvrtke.Text = "Text goes here"
        '
        'lbl_stat_2_12
        '
        Me.lbl_stat_2_12.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_2_12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2_12.Location = New System.Drawing.Point(227, 347)
        Me.lbl_stat_2_12.Name = "lbl_stat_2_12"
        Me.lbl_stat_2_12.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_2_12.TabIndex = 65
        Me.lbl_stat_2_12.Text = "x Mjesto:"
        Me.lbl_stat_2_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_mjesto_tvrtke
        '
        Me.lbl_mjesto_tvrtke.AutoEllipsis = True
        Me.lbl_mjesto_tvrtke.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_mjesto_tvrtke.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_mjesto_tvrtke.Location = New System.Drawing.Point(342, 347)
        Me.lbl_mjesto_tvrtke.Name = "lbl_mjesto_tvrtke"
        Me.lbl_mjesto_tvrtke.Size = New System.Drawing.Size(220, 24)
        Me.lbl_mjesto_tvrtke.TabIndex = 67
        Me.lbl_mjesto_tvrtke.Text = "Text goes here"
        Me.lbl_mjesto_tvrtke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_adresa_tvrtke_broj
        '
        Me.txt_adresa_tvrtke_broj.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_adresa_tvrtke_broj.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_adresa_tvrtke_broj.ForeColor = System.Drawing.Color.Black
        Me.txt_adresa_tvrtke_broj.Location = New System.Drawing.Point(346, 298)
        Me.txt_adresa_tvrtke_broj.MaxLength = 8
        Me.txt_adresa_tvrtke_broj.Name = "txt_adresa_tvrtke_broj"
        Me.txt_adresa_tvrtke_broj.Size = New System.Drawing.Size(95, 22)
        Me.txt_adresa_tvrtke_broj.TabIndex = 60
        Me.txt_adresa_tvrtke_broj.Text = "Text goes here"
        '
        'lbl_stat_2_11
        '
        Me.lbl_stat_2_11.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_2_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2_11.Location = New System.Drawing.Point(227, 297)
        Me.lbl_stat_2_11.Name = "lbl_stat_2_11"
        Me.lbl_stat_2_11.Size = New System.Drawing.Size(114, 24)
        Me.lbl_stat_2_11.TabIndex = 59
        Me.lbl_stat_2_11.Text = "xAdresa broj:"
        Me.lbl_stat_2_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_adresa_tvrtke_broj
        '
        Me.lbl_adresa_tvrtke_broj.AutoEllipsis = True
        Me.lbl_adresa_tvrtke_broj.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_adresa_tvrtke_broj.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_adresa_tvrtke_broj.Location = New System.Drawing.Point(342, 297)
        Me.lbl_adresa_tvrtke_broj.Name = "lbl_adresa_tvrtke_broj"
        Me.lbl_adresa_tvrtke_broj.Size = New System.Drawing.Size(220, 24)
        Me.lbl_adresa_tvrtke_broj.TabIndex = 61
        Me.lbl_adresa_tvrtke_broj.Text = "Text goes here"
        Me.lbl_adresa_tvrtke_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_program_type
        '
        Me.lbl_program_type.AutoEllipsis = True
        Me.lbl_program_type.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_program_type.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_program_type.Location = New System.Drawing.Point(5, 70)
        Me.lbl_program_type.Name = "lbl_program_type"
        Me.lbl_program_type.Size = New System.Drawing.Size(209, 26)
        Me.lbl_program_type.TabIndex = 4
        Me.lbl_program_type.Text = "x TOUCH SCREEN"
        Me.lbl_program_type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_main_5
        '
        Me.lbl_stat_main_5.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_main_5.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_main_5.Location = New System.Drawing.Point(5, 106)
        Me.lbl_stat_main_5.Name = "lbl_stat_main_5"
        Me.lbl_stat_main_5.Size = New System.Drawing.Size(183, 24)
        Me.lbl_stat_main_5.TabIndex = 5
        Me.lbl_stat_main_5.Text = "x Korisnik programa"
        Me.lbl_stat_main_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_korisnik_type
        '
        Me.lbl_korisnik_type.AutoEllipsis = True
        Me.lbl_korisnik_type.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_korisnik_type.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_korisnik_type.Location = New System.Drawing.Point(5, 131)
        Me.lbl_korisnik_type.Name = "lbl_korisnik_type"
        Me.lbl_korisnik_type.Size = New System.Drawing.Size(209, 26)
        Me.lbl_korisnik_type.TabIndex = 8
        Me.lbl_korisnik_type.Text = "X KNJIGOVODSTVO"
        Me.lbl_korisnik_type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_kontakt_osoba
        '
        Me.txt_kontakt_osoba.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_kontakt_osoba.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_kontakt_osoba.ForeColor = System.Drawing.Color.Black
        Me.txt_kontakt_osoba.Location = New System.Drawing.Point(698, 147)
        Me.txt_kontakt_osoba.MaxLength = 50
        Me.txt_kontakt_osoba.Name = "txt_kontakt_osoba"
        Me.txt_kontakt_osoba.Size = New System.Drawing.Size(210, 22)
        Me.txt_kontakt_osoba.TabIndex = 87
        Me.txt_kontakt_osoba.Text = "Text goes here"
        '
        'lbl_kontakt_osoba
        '
        Me.lbl_kontakt_osoba.AutoEllipsis = True
        Me.lbl_kontakt_osoba.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kontakt_osoba.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_kontakt_osoba.Location = New System.Drawing.Point(694, 146)
        Me.lbl_kontakt_osoba.Name = "lbl_kontakt_osoba"
        Me.lbl_kontakt_osoba.Size = New System.Drawing.Size(220, 24)
        Me.lbl_kontakt_osoba.TabIndex = 88
        Me.lbl_kontakt_osoba.Text = "Text goes here"
        Me.lbl_kontakt_osoba.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_11_1
        '
        Me.lbl_stat_11_1.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_11_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_11_1.Location = New System.Drawing.Point(563, 146)
        Me.lbl_stat_11_1.Name = "lbl_stat_11_1"
        Me.lbl_stat_11_1.Size = New System.Drawing.Size(130, 24)
        Me.lbl_stat_11_1.TabIndex = 86
        Me.lbl_stat_11_1.Text = "x Kontakt osoba:"
        Me.lbl_stat_11_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_kontakt_email
        '
        Me.txt_kontakt_email.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_kontakt_email.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_kontakt_email.ForeColor = System.Drawing.Color.Black
        Me.txt_kontakt_email.Location = New System.Drawing.Point(698, 197)
        Me.txt_kontakt_email.MaxLength = 50
        Me.txt_kontakt_email.Name = "txt_kontakt_email"
        Me.txt_kontakt_email.Size = New System.Drawing.Size(210, 22)
        Me.txt_kontakt_email.TabIndex = 93
        Me.txt_kontakt_email.Text = "Text goes here"
        '
        'txt_kontakt_mob
        '
        Me.txt_kontakt_mob.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_kontakt_mob.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_kontakt_mob.ForeColor = System.Drawing.Color.Black
        Me.txt_kontakt_mob.Location = New System.Drawing.Point(698, 172)
        Me.txt_kontakt_mob.MaxLength = 20
        Me.txt_kontakt_mob.Name = "txt_kontakt_mob"
        Me.txt_kontakt_mob.Size = New System.Drawing.Size(210, 22)
        Me.txt_kontakt_mob.TabIndex = 90
        Me.txt_kontakt_mob.Text = "Text goes here"
        '
        'lbl_kontakt_email
        '
        Me.lbl_kontakt_email.AutoEllipsis = True
        Me.lbl_kontakt_email.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kontakt_email.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_kontakt_email.Location = New System.Drawing.Point(694, 196)
        Me.lbl_kontakt_email.Name = "lbl_kontakt_email"
        Me.lbl_kontakt_email.Size = New System.Drawing.Size(220, 24)
        Me.lbl_kontakt_email.TabIndex = 94
        Me.lbl_kontakt_email.Text = "Text goes here"
        Me.lbl_kontakt_email.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kontakt_mob
        '
        Me.lbl_kontakt_mob.AutoEllipsis = True
        Me.lbl_kontakt_mob.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kontakt_mob.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_kontakt_mob.Location = New System.Drawing.Point(694, 171)
        Me.lbl_kontakt_mob.Name = "lbl_kontakt_mob"
        Me.lbl_kontakt_mob.Size = New System.Drawing.Size(220, 24)
        Me.lbl_kontakt_mob.TabIndex = 91
        Me.lbl_kontakt_mob.Text = "Text goes here"
        Me.lbl_kontakt_mob.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_11_3
        '
        Me.lbl_stat_11_3.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_11_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_11_3.Location = New System.Drawing.Point(563, 196)
        Me.lbl_stat_11_3.Name = "lbl_stat_11_3"
        Me.lbl_stat_11_3.Size = New System.Drawing.Size(130, 24)
        Me.lbl_stat_11_3.TabIndex = 92
        Me.lbl_stat_11_3.Text = "x Kontakt email:"
        Me.lbl_stat_11_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_11_2
        '
        Me.lbl_stat_11_2.Font = New System.Drawing.Font("Tahoma", 11.25!)
        Me.lbl_stat_11_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_11_2.Location = New System.Drawing.Point(563, 171)
        Me.lbl_stat_11_2.Name = "lbl_stat_11_2"
        Me.lbl_stat_11_2.Size = New System.Drawing.Size(130, 24)
        Me.lbl_stat_11_2.TabIndex = 89
        Me.lbl_stat_11_2.Text = "x Kontakt mobitel:"
        Me.lbl_stat_11_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_korisnik_type_int
        '
        Me.lbl_korisnik_type_int.AutoEllipsis = True
        Me.lbl_korisnik_type_int.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_korisnik_type_int.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_korisnik_type_int.Location = New System.Drawing.Point(189, 106)
        Me.lbl_korisnik_type_int.Name = "lbl_korisnik_type_int"
        Me.lbl_korisnik_type_int.Size = New System.Drawing.Size(36, 24)
        Me.lbl_korisnik_type_int.TabIndex = 6
        Me.lbl_korisnik_type_int.Text = "x 1"
        Me.lbl_korisnik_type_int.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_korisnik_type_int.Visible = False
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = resources.GetObject("Appearance6.Image")
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance11
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(152, 519)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance12
        Me.UltraButton_down.Size = New System.Drawing.Size(140, 72)
        Me.UltraButton_down.TabIndex = 114
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = resources.GetObject("Appearance8.Image")
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance13
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(298, 519)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance14
        Me.UltraButton_up.Size = New System.Drawing.Size(140, 72)
        Me.UltraButton_up.TabIndex = 115
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = resources.GetObject("Appearance16.Image")
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance15
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(6, 519)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance16
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(140, 72)
        Me.UltraButton_Keyboard.TabIndex = 113
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_korisnik_type
        '
        Me.txt_korisnik_type.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_korisnik_type.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_korisnik_type.ForeColor = System.Drawing.Color.Black
        Me.txt_korisnik_type.Location = New System.Drawing.Point(7, 134)
        Me.txt_korisnik_type.MaxLength = 25
        Me.txt_korisnik_type.Name = "txt_korisnik_type"
        Me.txt_korisnik_type.ReadOnly = True
        Me.txt_korisnik_type.Size = New System.Drawing.Size(179, 26)
        Me.txt_korisnik_type.TabIndex = 7
        Me.txt_korisnik_type.Text = "X KNJIGOVODSTVO"
        '
        'lbl_program_type_int
        '
        Me.lbl_program_type_int.AutoEllipsis = True
        Me.lbl_program_type_int.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_program_type_int.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_program_type_int.Location = New System.Drawing.Point(189, 45)
        Me.lbl_program_type_int.Name = "lbl_program_type_int"
        Me.lbl_program_type_int.Size = New System.Drawing.Size(36, 24)
        Me.lbl_program_type_int.TabIndex = 2
        Me.lbl_program_type_int.Text = "x 1"
        Me.lbl_program_type_int.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_program_type_int.Visible = False
        '
        'lbl_stat_main_4
        '
        Me.lbl_stat_main_4.Font = New System.Drawing.Font("Tahoma", 12.75!)
        Me.lbl_stat_main_4.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_main_4.Location = New System.Drawing.Point(5, 45)
        Me.lbl_stat_main_4.Name = "lbl_stat_main_4"
        Me.lbl_stat_main_4.Size = New System.Drawing.Size(183, 24)
        Me.lbl_stat_main_4.TabIndex = 1
        Me.lbl_stat_main_4.Text = "x Inacica programa"
        Me.lbl_stat_main_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_program_type
        '
        Me.txt_program_type.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_program_type.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_program_type.ForeColor = System.Drawing.Color.Black
        Me.txt_program_type.Location = New System.Drawing.Point(7, 73)
        Me.txt_program_type.MaxLength = 15
        Me.txt_program_type.Name = "txt_program_type"
        Me.txt_program_type.ReadOnly = True
        Me.txt_program_type.Size = New System.Drawing.Size(179, 26)
        Me.txt_program_type.TabIndex = 3
        Me.txt_program_type.Text = "x TOUCH SCREEN"
        '
        'lbl_stat_main_8
        '
        Me.lbl_stat_main_8.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_main_8.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_main_8.Location = New System.Drawing.Point(563, 121)
        Me.lbl_stat_main_8.Name = "lbl_stat_main_8"
        Me.lbl_stat_main_8.Size = New System.Drawing.Size(351, 24)
        Me.lbl_stat_main_8.TabIndex = 85
        Me.lbl_stat_main_8.Text = "x Kontakt podaci"
        Me.lbl_stat_main_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_main_9
        '
        Me.lbl_stat_main_9.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_main_9.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_main_9.Location = New System.Drawing.Point(563, 247)
        Me.lbl_stat_main_9.Name = "lbl_stat_main_9"
        Me.lbl_stat_main_9.Size = New System.Drawing.Size(351, 24)
        Me.lbl_stat_main_9.TabIndex = 95
        Me.lbl_stat_main_9.Text = "x Detalji licence"
        Me.lbl_stat_main_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_licenca_type
        '
        Me.txt_licenca_type.BackColor = System.Drawing.Color.DarkKhaki
        Me.txt_licenca_type.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_licenca_type.ForeColor = System.Drawing.Color.Black
        Me.txt_licenca_type.Location = New System.Drawing.Point(7, 199)
        Me.txt_licenca_type.MaxLength = 25
        Me.txt_licenca_type.Name = "txt_licenca_type"
        Me.txt_licenca_type.ReadOnly = True
        Me.txt_licenca_type.Size = New System.Drawing.Size(179, 26)
        Me.txt_licenca_type.TabIndex = 11
        Me.txt_licenca_type.Text = "X TRAJNO"
        '
        'lbl_licenca_type_int
        '
        Me.lbl_licenca_type_int.AutoEllipsis = True
        Me.lbl_licenca_type_int.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_licenca_type_int.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_licenca_type_int.Location = New System.Drawing.Point(189, 171)
        Me.lbl_licenca_type_int.Name = "lbl_licenca_type_int"
        Me.lbl_licenca_type_int.Size = New System.Drawing.Size(36, 24)
        Me.lbl_licenca_type_int.TabIndex = 10
        Me.lbl_licenca_type_int.Text = "x 1"
        Me.lbl_licenca_type_int.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_licenca_type_int.Visible = False
        '
        'lbl_stat_main_7
        '
        Me.lbl_stat_main_7.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_main_7.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_main_7.Location = New System.Drawing.Point(5, 171)
        Me.lbl_stat_main_7.Name = "lbl_stat_main_7"
        Me.lbl_stat_main_7.Size = New System.Drawing.Size(183, 24)
        Me.lbl_stat_main_7.TabIndex = 9
        Me.lbl_stat_main_7.Text = "x Tip licence"
        Me.lbl_stat_main_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_licenca_type
        '
        Me.lbl_licenca_type.AutoEllipsis = True
        Me.lbl_licenca_type.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_licenca_type.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_licenca_type.Location = New System.Drawing.Point(5, 196)
        Me.lbl_licenca_type.Name = "lbl_licenca_type"
        Me.lbl_licenca_type.Size = New System.Drawing.Size(209, 26)
        Me.lbl_licenca_type.TabIndex = 12
        Me.lbl_licenca_type.Text = "X KNJIGOVODSTVO"
        Me.lbl_licenca_type.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraCalendarLookMain
        '
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Me.UltraCalendarLookMain.MonthAppearance = Appearance17
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraCalendarLookMain.MonthHeaderAppearance = Appearance18
        '
        'UltraCalendarInfoMain_START
        '
        Me.UltraCalendarInfoMain_START.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfoMain_START.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfoMain_START.MaxSelectedDays = 1
        Me.UltraCalendarInfoMain_START.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraCalendarInfoMain_END
        '
        Me.UltraCalendarInfoMain_END.MaxAlternateSelectedDays = 1
        Me.UltraCalendarInfoMain_END.MaxDate = New Date(3000, 12, 31, 0, 0, 0, 0)
        Me.UltraCalendarInfoMain_END.MaxSelectedDays = 1
        Me.UltraCalendarInfoMain_END.MinDate = New Date(2000, 1, 1, 0, 0, 0, 0)
        '
        'UltraCalCombo_Datum_Lic_END
        '
        Me.UltraCalCombo_Datum_Lic_END.AllowNull = False
        Appearance19.FontData.SizeInPoints = 11.0!
        Me.UltraCalCombo_Datum_Lic_END.Appearance = Appearance19
        Me.UltraCalCombo_Datum_Lic_END.CalendarInfo = Me.UltraCalendarInfoMain_END
        Me.UltraCalCombo_Datum_Lic_END.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalCombo_Datum_Lic_END.DateButtons.Add(DateButton1)
        Me.UltraCalCombo_Datum_Lic_END.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_Datum_Lic_END.Location = New System.Drawing.Point(10, 299)
        Me.UltraCalCombo_Datum_Lic_END.Name = "UltraCalCombo_Datum_Lic_END"
        Me.UltraCalCombo_Datum_Lic_END.NonAutoSizeHeight = 30
        Me.UltraCalCombo_Datum_Lic_END.NullDateLabel = "nedefinirano"
        Me.UltraCalCombo_Datum_Lic_END.Size = New System.Drawing.Size(139, 24)
        Me.UltraCalCombo_Datum_Lic_END.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_Datum_Lic_END.TabIndex = 16
        Me.UltraCalCombo_Datum_Lic_END.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_Datum_Lic_END.Value = New Date(2010, 10, 13, 0, 0, 0, 0)
        '
        'UltraCalCombo_Datum_Lic_START
        '
        Me.UltraCalCombo_Datum_Lic_START.AllowNull = False
        Appearance20.FontData.SizeInPoints = 11.0!
        Me.UltraCalCombo_Datum_Lic_START.Appearance = Appearance20
        Me.UltraCalCombo_Datum_Lic_START.CalendarInfo = Me.UltraCalendarInfoMain_START
        Me.UltraCalCombo_Datum_Lic_START.CalendarLook = Me.UltraCalendarLookMain
        Me.UltraCalCombo_Datum_Lic_START.DateButtons.Add(DateButton2)
        Me.UltraCalCombo_Datum_Lic_START.Format = "dd.MM.yyyy"
        Me.UltraCalCombo_Datum_Lic_START.Location = New System.Drawing.Point(10, 249)
        Me.UltraCalCombo_Datum_Lic_START.Name = "UltraCalCombo_Datum_Lic_START"
        Me.UltraCalCombo_Datum_Lic_START.NonAutoSizeHeight = 30
        Me.UltraCalCombo_Datum_Lic_START.NullDateLabel = "nedefinirano"
        Me.UltraCalCombo_Datum_Lic_START.Size = New System.Drawing.Size(139, 24)
        Me.UltraCalCombo_Datum_Lic_START.SpinButtonIncrementValue = 0
        Me.UltraCalCombo_Datum_Lic_START.TabIndex = 14
        Me.UltraCalCombo_Datum_Lic_START.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraCalCombo_Datum_Lic_START.Value = New Date(2010, 10, 13, 0, 0, 0, 0)
        '
        'lbl_stat_7_2
        '
        Me.lbl_stat_7_2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7_2.Location = New System.Drawing.Point(10, 277)
        Me.lbl_stat_7_2.Name = "lbl_stat_7_2"
        Me.lbl_stat_7_2.Size = New System.Drawing.Size(178, 21)
        Me.lbl_stat_7_2.TabIndex = 15
        Me.lbl_stat_7_2.Text = "x Kraj licence:"
        Me.lbl_stat_7_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_7_1
        '
        Me.lbl_stat_7_1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7_1.Location = New System.Drawing.Point(10, 227)
        Me.lbl_stat_7_1.Name = "lbl_stat_7_1"
        Me.lbl_stat_7_1.Size = New System.Drawing.Size(178, 21)
        Me.lbl_stat_7_1.TabIndex = 13
        Me.lbl_stat_7_1.Text = "x Pocetak licence:"
        Me.lbl_stat_7_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_licenca_start
        '
        Me.lbl_licenca_start.AutoEllipsis = True
        Me.lbl_licenca_start.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_licenca_start.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_licenca_start.Location = New System.Drawing.Point(10, 249)
        Me.lbl_licenca_start.Name = "lbl_licenca_start"
        Me.lbl_licenca_start.Size = New System.Drawing.Size(178, 26)
        Me.lbl_licenca_start.TabIndex = 15
        Me.lbl_licenca_start.Text = "X 12..12.2022"
        Me.lbl_licenca_start.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_licenca_end
        '
        Me.lbl_licenca_end.AutoEllipsis = True
        Me.lbl_licenca_end.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_licenca_end.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_licenca_end.Location = New System.Drawing.Point(10, 299)
        Me.lbl_licenca_end.Name = "lbl_licenca_end"
        Me.lbl_licenca_end.Size = New System.Drawing.Size(178, 26)
        Me.lbl_licenca_end.TabIndex = 17
        Me.lbl_licenca_end.Text = "X 12..12.2022"
        Me.lbl_licenca_end.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_main_10
        '
        Me.lbl_stat_main_10.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_main_10.ForeColor = System.Drawing.Color.Gold
        Me.lbl_stat_main_10.Location = New System.Drawing.Point(563, 45)
        Me.lbl_stat_main_10.Name = "lbl_stat_main_10"
        Me.lbl_stat_main_10.Size = New System.Drawing.Size(351, 24)
        Me.lbl_stat_main_10.TabIndex = 83
        Me.lbl_stat_main_10.Text = "x Status programa"
        Me.lbl_stat_main_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_program_status
        '
        Me.lbl_program_status.AutoEllipsis = True
        Me.lbl_program_status.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_program_status.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_program_status.Location = New System.Drawing.Point(563, 71)
        Me.lbl_program_status.Name = "lbl_program_status"
        Me.lbl_program_status.Size = New System.Drawing.Size(351, 24)
        Me.lbl_program_status.TabIndex = 84
        Me.lbl_program_status.Text = "Text goes here"
        Me.lbl_program_status.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Service_Info_LICENCA_Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(920, 597)
        Me.Controls.Add(Me.lbl_program_status)
        Me.Controls.Add(Me.lbl_stat_main_10)
        Me.Controls.Add(Me.UltraCalCombo_Datum_Lic_START)
        Me.Controls.Add(Me.lbl_stat_7_2)
        Me.Controls.Add(Me.lbl_stat_7_1)
        Me.Controls.Add(Me.txt_licenca_type)
        Me.Controls.Add(Me.lbl_licenca_type_int)
        Me.Controls.Add(Me.lbl_stat_main_7)
        Me.Controls.Add(Me.lbl_licenca_type)
        Me.Controls.Add(Me.lbl_stat_main_9)
        Me.Controls.Add(Me.lbl_stat_main_8)
        Me.Controls.Add(Me.txt_program_type)
        Me.Controls.Add(Me.lbl_program_type_int)
        Me.Controls.Add(Me.txt_korisnik_type)
        Me.Controls.Add(Me.lbl_korisnik_type_int)
        Me.Controls.Add(Me.lbl_stat_main_5)
        Me.Controls.Add(Me.txt_kontakt_osoba)
        Me.Controls.Add(Me.lbl_kontakt_osoba)
        Me.Controls.Add(Me.lbl_stat_11_1)
        Me.Controls.Add(Me.txt_kontakt_email)
        Me.Controls.Add(Me.txt_kontakt_mob)
        Me.Controls.Add(Me.lbl_kontakt_email)
        Me.Controls.Add(Me.lbl_kontakt_mob)
        Me.Controls.Add(Me.lbl_stat_11_3)
        Me.Controls.Add(Me.lbl_stat_11_2)
        Me.Controls.Add(Me.lbl_stat_10_1)
        Me.Controls.Add(Me.txt_adresa_tvrtke_broj)
        Me.Controls.Add(Me.lbl_stat_2_11)
        Me.Controls.Add(Me.txt_add_demo_licenca)
        Me.Controls.Add(Me.lbl_adresa_tvrtke_broj)
        Me.Controls.Add(Me.txt_mjesto_tvrtke)
        Me.Controls.Add(Me.lbl_stat_2_12)
        Me.Controls.Add(Me.lbl_mjesto_tvrtke)
        Me.Controls.Add(Me.txt_mjesto_objekta)
        Me.Controls.Add(Me.lbl_stat_1_6)
        Me.Controls.Add(Me.lbl_mjesto_objekta)
        Me.Controls.Add(Me.txt_adresa_objekta_broj)
        Me.Controls.Add(Me.lbl_stat_1_5)
        Me.Controls.Add(Me.lbl_adresa_objekta_broj)
        Me.Controls.Add(Me.lbl_lic_ID)
        Me.Controls.Add(Me.lbl_add_demo_licenca)
        Me.Controls.Add(Me.lbl_stat_9_3)
        Me.Controls.Add(Me.lbl_stat_8_5)
        Me.Controls.Add(Me.lbl_stat_9_1)
        Me.Controls.Add(Me.lbl_admin_name)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_stat_main_2)
        Me.Controls.Add(Me.lbl_stat_3_8)
        Me.Controls.Add(Me.lbl_stat_3_7)
        Me.Controls.Add(Me.txt_IBAN)
        Me.Controls.Add(Me.lbl_stat_2_10)
        Me.Controls.Add(Me.txt_android)
        Me.Controls.Add(Me.txt_skladiste)
        Me.Controls.Add(Me.lbl_stat_9_2)
        Me.Controls.Add(Me.lbl_stat_main_4)
        Me.Controls.Add(Me.lbl_stat_4_10)
        Me.Controls.Add(Me.txt_tip_objekta)
        Me.Controls.Add(Me.txt_naziv_objekta)
        Me.Controls.Add(Me.txt_adresa_objekta_naziv)
        Me.Controls.Add(Me.txt_postanski_broj_objekta)
        Me.Controls.Add(Me.lbl_main_hardware_ID)
        Me.Controls.Add(Me.lbl_stat_4_9)
        Me.Controls.Add(Me.txt_fax)
        Me.Controls.Add(Me.txt_tel)
        Me.Controls.Add(Me.txt_oib)
        Me.Controls.Add(Me.txt_postanski_broj_tvrtke)
        Me.Controls.Add(Me.txt_adresa_tvrtke_naziv)
        Me.Controls.Add(Me.txt_naziv_tvrtke)
        Me.Controls.Add(Me.txt_stolovi)
        Me.Controls.Add(Me.txt_narudzba)
        Me.Controls.Add(Me.lbl_stat_4_11)
        Me.Controls.Add(Me.lbl_calc_hardware_ID)
        Me.Controls.Add(Me.lbl_stat_main_1)
        Me.Controls.Add(Me.lbl_stat_main_3)
        Me.Controls.Add(Me.lbl_datum_registracije)
        Me.Controls.Add(Me.lbl_stat_2_9)
        Me.Controls.Add(Me.lbl_stat_2_8)
        Me.Controls.Add(Me.lbl_stat_2_6)
        Me.Controls.Add(Me.lbl_stat_2_4)
        Me.Controls.Add(Me.lbl_stat_1_1)
        Me.Controls.Add(Me.lbl_stat_1_2)
        Me.Controls.Add(Me.lbl_stat_1_3)
        Me.Controls.Add(Me.lbl_stat_1_4)
        Me.Controls.Add(Me.lbl_stat_2_3)
        Me.Controls.Add(Me.lbl_stat_2_2)
        Me.Controls.Add(Me.lbl_stat_2_1)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_stat_4_3)
        Me.Controls.Add(Me.lbl_stat_3_5)
        Me.Controls.Add(Me.lbl_stat_3_2)
        Me.Controls.Add(Me.picbox_bluePOS)
        Me.Controls.Add(Me.lbl_android)
        Me.Controls.Add(Me.lbl_skladiste)
        Me.Controls.Add(Me.lbl_narudzba)
        Me.Controls.Add(Me.lbl_stolovi)
        Me.Controls.Add(Me.lbl_admin_oib)
        Me.Controls.Add(Me.lbl_fax)
        Me.Controls.Add(Me.lbl_IBAN)
        Me.Controls.Add(Me.lbl_tel)
        Me.Controls.Add(Me.lbl_oib)
        Me.Controls.Add(Me.lbl_postanski_broj_tvrtke)
        Me.Controls.Add(Me.lbl_adresa_tvrtke_naziv)
        Me.Controls.Add(Me.lbl_naziv_tvrtke)
        Me.Controls.Add(Me.lbl_tip_objekta)
        Me.Controls.Add(Me.lbl_adresa_objekta_naziv)
        Me.Controls.Add(Me.lbl_postanski_broj_objekta)
        Me.Controls.Add(Me.lbl_naziv_objekta)
        Me.Controls.Add(Me.lbl_activation_code)
        Me.Controls.Add(Me.lbl_korisnik_type)
        Me.Controls.Add(Me.lbl_program_type)
        Me.Controls.Add(Me.UltraButton_Izmjena)
        Me.Controls.Add(Me.UltraButton_Tisak)
        Me.Controls.Add(Me.UltraButton_TestData)
        Me.Controls.Add(Me.UltraButton_OnlineReg)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.txt_napomena)
        Me.Controls.Add(Me.txt_vlasnik)
        Me.Controls.Add(Me.lbl_vlasnik)
        Me.Controls.Add(Me.UltraCalCombo_Datum_Lic_END)
        Me.Controls.Add(Me.lbl_licenca_start)
        Me.Controls.Add(Me.lbl_licenca_end)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Service_Info_LICENCA_Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Service_Info_LICENCA_Main"
        CType(Me.picbox_bluePOS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalCombo_Datum_Lic_END, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraCalCombo_Datum_Lic_START, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
