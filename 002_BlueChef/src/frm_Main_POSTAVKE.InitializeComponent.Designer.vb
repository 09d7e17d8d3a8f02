Partial Class frm_Main_POSTAVKE
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main_POSTAVKE))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_nar_item_font = New System.Windows.Forms.Label()
        Me.lbl_stat_1_01 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_narudzba = New System.Windows.Forms.Label()
        Me.lbl_stat_1_02 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_konobar = New System.Windows.Forms.Label()
        Me.lbl_stat_1_03 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_stol = New System.Windows.Forms.Label()
        Me.lbl_stat_1_04 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_vrijeme = New System.Windows.Forms.Label()
        Me.lbl_stat_1_05 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_naziv_artikla = New System.Windows.Forms.Label()
        Me.lbl_stat_1_06 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_kolicina_artikla = New System.Windows.Forms.Label()
        Me.lbl_stat_1_07 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_vrijeme_isporuke = New System.Windows.Forms.Label()
        Me.lbl_stat_1_09 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_napomena_artikla = New System.Windows.Forms.Label()
        Me.lbl_stat_1_08 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_botun_detalji = New System.Windows.Forms.Label()
        Me.lbl_stat_1_10 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_visina_botun_detalji = New System.Windows.Forms.Label()
        Me.lbl_stat_1_11 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_linija_izmedju_stavki = New System.Windows.Forms.Label()
        Me.lbl_stat_1_12 = New System.Windows.Forms.Label()
        Me.lbl_nar_all_broj_kolona = New System.Windows.Forms.Label()
        Me.lbl_stat_2_01 = New System.Windows.Forms.Label()
        Me.lbl_nar_all_razmak_narudzbi = New System.Windows.Forms.Label()
        Me.lbl_stat_2_02 = New System.Windows.Forms.Label()
        Me.lbl_rad_interval_azuriranja = New System.Windows.Forms.Label()
        Me.lbl_stat_3_01 = New System.Windows.Forms.Label()
        Me.lbl_baza_host = New System.Windows.Forms.Label()
        Me.lbl_stat_4_01 = New System.Windows.Forms.Label()
        Me.lbl_baza_database = New System.Windows.Forms.Label()
        Me.lbl_stat_4_02 = New System.Windows.Forms.Label()
        Me.lbl_baza_user = New System.Windows.Forms.Label()
        Me.lbl_stat_4_03 = New System.Windows.Forms.Label()
        Me.lbl_baza_password = New System.Windows.Forms.Label()
        Me.lbl_stat_4_04 = New System.Windows.Forms.Label()
        Me.btn_nar_item_font = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_linija_izmedju_stavki_DA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_linija_izmedju_stavki_NE = New Infragistics.Win.Misc.UltraButton()
        Me.panel_narudzbe_item = New System.Windows.Forms.Panel()
        Me.lbl_stat_ZAGLAVLJE_NARUDZBE = New System.Windows.Forms.Label()
        Me.lbl_stat_STAVKA_NARUDZBE = New System.Windows.Forms.Label()
        Me.btn_nar_item_visina_botun_detalji = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_botun_detalji = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_vrijeme_isporuke = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_napomena_artikla = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_kolicina_artikla = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_naziv_artikla = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_vrijeme = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_stol = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_konobar = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_narudzba = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_PRIKAZ_NARUDZBE = New System.Windows.Forms.Label()
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_nar_item_prikazi_samo_nedovrsene = New System.Windows.Forms.Label()
        Me.lbl_stat_1_13 = New System.Windows.Forms.Label()
        Me.panel_narudzbe_sve = New System.Windows.Forms.Panel()
        Me.btn_nar_all_slide_index = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_2_06 = New System.Windows.Forms.Label()
        Me.lbl_nar_all_slide_index = New System.Windows.Forms.Label()
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_nar_all_prikaz_samo_nedov_nar = New System.Windows.Forms.Label()
        Me.lbl_stat_2_05 = New System.Windows.Forms.Label()
        Me.btn_nar_all_prikaz_max_br_nar = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_2_04 = New System.Windows.Forms.Label()
        Me.lbl_nar_all_prikaz_max_br_nar = New System.Windows.Forms.Label()
        Me.btn_nar_all_jedna_po_koloni_DA = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_all_jedna_po_koloni_NE = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_nar_all_jedna_po_koloni = New System.Windows.Forms.Label()
        Me.lbl_stat_2_03 = New System.Windows.Forms.Label()
        Me.btn_nar_all_razmak_narudzbi = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_all_broj_kolona = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_PRIKAZ_SVIH_NARUDZBI = New System.Windows.Forms.Label()
        Me.panel_database = New System.Windows.Forms.Panel()
        Me.lbl_baza_password_hidden = New System.Windows.Forms.Label()
        Me.btn_baza_test = New Infragistics.Win.Misc.UltraButton()
        Me.btn_baza_password = New Infragistics.Win.Misc.UltraButton()
        Me.btn_baza_user = New Infragistics.Win.Misc.UltraButton()
        Me.btn_baza_database = New Infragistics.Win.Misc.UltraButton()
        Me.btn_baza_host = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_BAZA_PODATAKA = New System.Windows.Forms.Label()
        Me.panel_rad = New System.Windows.Forms.Panel()
        Me.btn_rad_mjesto_izdavanja_ID = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_3_02 = New System.Windows.Forms.Label()
        Me.lbl_rad_mjesto_izdavanja_ID = New System.Windows.Forms.Label()
        Me.btn_rad_interval_azuriranja = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_POSTAVKE_RADA = New System.Windows.Forms.Label()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.panel_narudzbe_item_stavka = New System.Windows.Forms.Panel()
        Me.lbl_stat_1_14 = New System.Windows.Forms.Label()
        Me.lbl_nar_item_prvo_stavke_u_cekanju = New System.Windows.Forms.Label()
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE = New Infragistics.Win.Misc.UltraButton()
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_stat_PRIKAZ_STAVKA_NARUDZBE = New System.Windows.Forms.Label()
        Me.panel_narudzbe_item.SuspendLayout()
        Me.panel_narudzbe_sve.SuspendLayout()
        Me.panel_database.SuspendLayout()
        Me.panel_rad.SuspendLayout()
        Me.panel_narudzbe_item_stavka.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(15, 4)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(859, 40)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x POSTAVKE PROGRAMA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_nar_item_font
        '
        Me.lbl_nar_item_font.AutoEllipsis = True
        Me.lbl_nar_item_font.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_font.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_font.Location = New System.Drawing.Point(62, 36)
        Me.lbl_nar_item_font.Name = "lbl_nar_item_font"
        Me.lbl_nar_item_font.Size = New System.Drawing.Size(154, 30)
        Me.lbl_nar_item_font.TabIndex = 2
        Me.lbl_nar_item_font.Text = "x Courier New"
        Me.lbl_nar_item_font.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_01
        '
        Me.lbl_stat_1_01.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_1_01.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_01.Location = New System.Drawing.Point(4, 36)
        Me.lbl_stat_1_01.Name = "lbl_stat_1_01"
        Me.lbl_stat_1_01.Size = New System.Drawing.Size(57, 30)
        Me.lbl_stat_1_01.TabIndex = 1
        Me.lbl_stat_1_01.Text = "x Font:"
        Me.lbl_stat_1_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_narudzba
        '
        Me.lbl_nar_item_narudzba.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_narudzba.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_narudzba.Location = New System.Drawing.Point(89, 92)
        Me.lbl_nar_item_narudzba.Name = "lbl_nar_item_narudzba"
        Me.lbl_nar_item_narudzba.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_narudzba.TabIndex = 6
        Me.lbl_nar_item_narudzba.Text = "x 45"
        Me.lbl_nar_item_narudzba.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_02
        '
        Me.lbl_stat_1_02.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_1_02.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_02.Location = New System.Drawing.Point(4, 92)
        Me.lbl_stat_1_02.Name = "lbl_stat_1_02"
        Me.lbl_stat_1_02.Size = New System.Drawing.Size(84, 30)
        Me.lbl_stat_1_02.TabIndex = 5
        Me.lbl_stat_1_02.Text = "x Narudzba:"
        Me.lbl_stat_1_02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_konobar
        '
        Me.lbl_nar_item_konobar.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_konobar.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_konobar.Location = New System.Drawing.Point(89, 123)
        Me.lbl_nar_item_konobar.Name = "lbl_nar_item_konobar"
        Me.lbl_nar_item_konobar.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_konobar.TabIndex = 9
        Me.lbl_nar_item_konobar.Text = "x 45"
        Me.lbl_nar_item_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_03
        '
        Me.lbl_stat_1_03.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_1_03.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_03.Location = New System.Drawing.Point(4, 123)
        Me.lbl_stat_1_03.Name = "lbl_stat_1_03"
        Me.lbl_stat_1_03.Size = New System.Drawing.Size(84, 30)
        Me.lbl_stat_1_03.TabIndex = 8
        Me.lbl_stat_1_03.Text = "x Konobar:"
        Me.lbl_stat_1_03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_stol
        '
        Me.lbl_nar_item_stol.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_stol.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_stol.Location = New System.Drawing.Point(89, 154)
        Me.lbl_nar_item_stol.Name = "lbl_nar_item_stol"
        Me.lbl_nar_item_stol.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_stol.TabIndex = 12
        Me.lbl_nar_item_stol.Text = "x 45"
        Me.lbl_nar_item_stol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_04
        '
        Me.lbl_stat_1_04.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_1_04.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_04.Location = New System.Drawing.Point(4, 154)
        Me.lbl_stat_1_04.Name = "lbl_stat_1_04"
        Me.lbl_stat_1_04.Size = New System.Drawing.Size(84, 30)
        Me.lbl_stat_1_04.TabIndex = 11
        Me.lbl_stat_1_04.Text = "x Stol:"
        Me.lbl_stat_1_04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_vrijeme
        '
        Me.lbl_nar_item_vrijeme.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_vrijeme.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_vrijeme.Location = New System.Drawing.Point(89, 185)
        Me.lbl_nar_item_vrijeme.Name = "lbl_nar_item_vrijeme"
        Me.lbl_nar_item_vrijeme.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_vrijeme.TabIndex = 15
        Me.lbl_nar_item_vrijeme.Text = "x 45"
        Me.lbl_nar_item_vrijeme.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_05
        '
        Me.lbl_stat_1_05.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_1_05.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_05.Location = New System.Drawing.Point(4, 185)
        Me.lbl_stat_1_05.Name = "lbl_stat_1_05"
        Me.lbl_stat_1_05.Size = New System.Drawing.Size(84, 30)
        Me.lbl_stat_1_05.TabIndex = 14
        Me.lbl_stat_1_05.Text = "x Vrijeme:"
        Me.lbl_stat_1_05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_naziv_artikla
        '
        Me.lbl_nar_item_naziv_artikla.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_naziv_artikla.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_naziv_artikla.Location = New System.Drawing.Point(158, 241)
        Me.lbl_nar_item_naziv_artikla.Name = "lbl_nar_item_naziv_artikla"
        Me.lbl_nar_item_naziv_artikla.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_naziv_artikla.TabIndex = 19
        Me.lbl_nar_item_naziv_artikla.Text = "x 23"
        Me.lbl_nar_item_naziv_artikla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_06
        '
        Me.lbl_stat_1_06.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1_06.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_06.Location = New System.Drawing.Point(4, 241)
        Me.lbl_stat_1_06.Name = "lbl_stat_1_06"
        Me.lbl_stat_1_06.Size = New System.Drawing.Size(153, 30)
        Me.lbl_stat_1_06.TabIndex = 18
        Me.lbl_stat_1_06.Text = "x Naziv artikla:"
        Me.lbl_stat_1_06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_kolicina_artikla
        '
        Me.lbl_nar_item_kolicina_artikla.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_kolicina_artikla.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_kolicina_artikla.Location = New System.Drawing.Point(158, 272)
        Me.lbl_nar_item_kolicina_artikla.Name = "lbl_nar_item_kolicina_artikla"
        Me.lbl_nar_item_kolicina_artikla.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_kolicina_artikla.TabIndex = 22
        Me.lbl_nar_item_kolicina_artikla.Text = "x 23"
        Me.lbl_nar_item_kolicina_artikla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_07
        '
        Me.lbl_stat_1_07.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1_07.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_07.Location = New System.Drawing.Point(4, 272)
        Me.lbl_stat_1_07.Name = "lbl_stat_1_07"
        Me.lbl_stat_1_07.Size = New System.Drawing.Size(153, 30)
        Me.lbl_stat_1_07.TabIndex = 21
        Me.lbl_stat_1_07.Text = "x Kolicina artikla:"
        Me.lbl_stat_1_07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_vrijeme_isporuke
        '
        Me.lbl_nar_item_vrijeme_isporuke.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_vrijeme_isporuke.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_vrijeme_isporuke.Location = New System.Drawing.Point(158, 334)
        Me.lbl_nar_item_vrijeme_isporuke.Name = "lbl_nar_item_vrijeme_isporuke"
        Me.lbl_nar_item_vrijeme_isporuke.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_vrijeme_isporuke.TabIndex = 28
        Me.lbl_nar_item_vrijeme_isporuke.Text = "x 23"
        Me.lbl_nar_item_vrijeme_isporuke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_09
        '
        Me.lbl_stat_1_09.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1_09.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_09.Location = New System.Drawing.Point(4, 334)
        Me.lbl_stat_1_09.Name = "lbl_stat_1_09"
        Me.lbl_stat_1_09.Size = New System.Drawing.Size(153, 30)
        Me.lbl_stat_1_09.TabIndex = 27
        Me.lbl_stat_1_09.Text = "x Vrijeme isporuke:"
        Me.lbl_stat_1_09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_napomena_artikla
        '
        Me.lbl_nar_item_napomena_artikla.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_napomena_artikla.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_napomena_artikla.Location = New System.Drawing.Point(158, 303)
        Me.lbl_nar_item_napomena_artikla.Name = "lbl_nar_item_napomena_artikla"
        Me.lbl_nar_item_napomena_artikla.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_napomena_artikla.TabIndex = 25
        Me.lbl_nar_item_napomena_artikla.Text = "x 23"
        Me.lbl_nar_item_napomena_artikla.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_08
        '
        Me.lbl_stat_1_08.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1_08.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_08.Location = New System.Drawing.Point(4, 303)
        Me.lbl_stat_1_08.Name = "lbl_stat_1_08"
        Me.lbl_stat_1_08.Size = New System.Drawing.Size(153, 30)
        Me.lbl_stat_1_08.TabIndex = 24
        Me.lbl_stat_1_08.Text = "x Napomena artikla:"
        Me.lbl_stat_1_08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_botun_detalji
        '
        Me.lbl_nar_item_botun_detalji.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_botun_detalji.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_botun_detalji.Location = New System.Drawing.Point(158, 365)
        Me.lbl_nar_item_botun_detalji.Name = "lbl_nar_item_botun_detalji"
        Me.lbl_nar_item_botun_detalji.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_botun_detalji.TabIndex = 31
        Me.lbl_nar_item_botun_detalji.Text = "x 23"
        Me.lbl_nar_item_botun_detalji.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_10
        '
        Me.lbl_stat_1_10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1_10.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_10.Location = New System.Drawing.Point(4, 365)
        Me.lbl_stat_1_10.Name = "lbl_stat_1_10"
        Me.lbl_stat_1_10.Size = New System.Drawing.Size(153, 30)
        Me.lbl_stat_1_10.TabIndex = 30
        Me.lbl_stat_1_10.Text = "x Botun detalji:"
        Me.lbl_stat_1_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_visina_botun_detalji
        '
        Me.lbl_nar_item_visina_botun_detalji.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_visina_botun_detalji.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_visina_botun_detalji.Location = New System.Drawing.Point(158, 396)
        Me.lbl_nar_item_visina_botun_detalji.Name = "lbl_nar_item_visina_botun_detalji"
        Me.lbl_nar_item_visina_botun_detalji.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_visina_botun_detalji.TabIndex = 38
        Me.lbl_nar_item_visina_botun_detalji.Text = "x 23"
        Me.lbl_nar_item_visina_botun_detalji.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_11
        '
        Me.lbl_stat_1_11.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_1_11.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_11.Location = New System.Drawing.Point(4, 396)
        Me.lbl_stat_1_11.Name = "lbl_stat_1_11"
        Me.lbl_stat_1_11.Size = New System.Drawing.Size(153, 30)
        Me.lbl_stat_1_11.TabIndex = 37
        Me.lbl_stat_1_11.Text = "x Visina Botun detalji:"
        Me.lbl_stat_1_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_linija_izmedju_stavki
        '
        Me.lbl_nar_item_linija_izmedju_stavki.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_linija_izmedju_stavki.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_linija_izmedju_stavki.Location = New System.Drawing.Point(147, 77)
        Me.lbl_nar_item_linija_izmedju_stavki.Name = "lbl_nar_item_linija_izmedju_stavki"
        Me.lbl_nar_item_linija_izmedju_stavki.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_linija_izmedju_stavki.TabIndex = 41
        Me.lbl_nar_item_linija_izmedju_stavki.Text = "x DA"
        Me.lbl_nar_item_linija_izmedju_stavki.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_12
        '
        Me.lbl_stat_1_12.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_1_12.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_12.Location = New System.Drawing.Point(4, 77)
        Me.lbl_stat_1_12.Name = "lbl_stat_1_12"
        Me.lbl_stat_1_12.Size = New System.Drawing.Size(142, 30)
        Me.lbl_stat_1_12.TabIndex = 40
        Me.lbl_stat_1_12.Text = "x Linija izmedju stavki:"
        Me.lbl_stat_1_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_all_broj_kolona
        '
        Me.lbl_nar_all_broj_kolona.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_all_broj_kolona.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_all_broj_kolona.Location = New System.Drawing.Point(182, 67)
        Me.lbl_nar_all_broj_kolona.Name = "lbl_nar_all_broj_kolona"
        Me.lbl_nar_all_broj_kolona.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_all_broj_kolona.TabIndex = 5
        Me.lbl_nar_all_broj_kolona.Text = "x 45"
        Me.lbl_nar_all_broj_kolona.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_01
        '
        Me.lbl_stat_2_01.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_2_01.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2_01.Location = New System.Drawing.Point(4, 67)
        Me.lbl_stat_2_01.Name = "lbl_stat_2_01"
        Me.lbl_stat_2_01.Size = New System.Drawing.Size(177, 30)
        Me.lbl_stat_2_01.TabIndex = 4
        Me.lbl_stat_2_01.Text = "x Broj kolona na ekranu:"
        Me.lbl_stat_2_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_all_razmak_narudzbi
        '
        Me.lbl_nar_all_razmak_narudzbi.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_all_razmak_narudzbi.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_all_razmak_narudzbi.Location = New System.Drawing.Point(182, 98)
        Me.lbl_nar_all_razmak_narudzbi.Name = "lbl_nar_all_razmak_narudzbi"
        Me.lbl_nar_all_razmak_narudzbi.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_all_razmak_narudzbi.TabIndex = 8
        Me.lbl_nar_all_razmak_narudzbi.Text = "x 45"
        Me.lbl_nar_all_razmak_narudzbi.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_02
        '
        Me.lbl_stat_2_02.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_2_02.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2_02.Location = New System.Drawing.Point(4, 98)
        Me.lbl_stat_2_02.Name = "lbl_stat_2_02"
        Me.lbl_stat_2_02.Size = New System.Drawing.Size(177, 30)
        Me.lbl_stat_2_02.TabIndex = 7
        Me.lbl_stat_2_02.Text = "xRazmak izmedju narudzbi:"
        Me.lbl_stat_2_02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_rad_interval_azuriranja
        '
        Me.lbl_rad_interval_azuriranja.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_rad_interval_azuriranja.ForeColor = System.Drawing.Color.White
        Me.lbl_rad_interval_azuriranja.Location = New System.Drawing.Point(163, 36)
        Me.lbl_rad_interval_azuriranja.Name = "lbl_rad_interval_azuriranja"
        Me.lbl_rad_interval_azuriranja.Size = New System.Drawing.Size(76, 30)
        Me.lbl_rad_interval_azuriranja.TabIndex = 2
        Me.lbl_rad_interval_azuriranja.Text = "x 4567"
        Me.lbl_rad_interval_azuriranja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3_01
        '
        Me.lbl_stat_3_01.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_3_01.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3_01.Location = New System.Drawing.Point(4, 36)
        Me.lbl_stat_3_01.Name = "lbl_stat_3_01"
        Me.lbl_stat_3_01.Size = New System.Drawing.Size(158, 30)
        Me.lbl_stat_3_01.TabIndex = 1
        Me.lbl_stat_3_01.Text = "xInterval azuriranja:"
        Me.lbl_stat_3_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_baza_host
        '
        Me.lbl_baza_host.AutoEllipsis = True
        Me.lbl_baza_host.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_baza_host.ForeColor = System.Drawing.Color.White
        Me.lbl_baza_host.Location = New System.Drawing.Point(16, 67)
        Me.lbl_baza_host.Name = "lbl_baza_host"
        Me.lbl_baza_host.Size = New System.Drawing.Size(222, 21)
        Me.lbl_baza_host.TabIndex = 3
        Me.lbl_baza_host.Text = "x SERVER-PC\MSSQLSERVER2008"
        '
        'lbl_stat_4_01
        '
        Me.lbl_stat_4_01.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_4_01.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4_01.Location = New System.Drawing.Point(4, 36)
        Me.lbl_stat_4_01.Name = "lbl_stat_4_01"
        Me.lbl_stat_4_01.Size = New System.Drawing.Size(96, 30)
        Me.lbl_stat_4_01.TabIndex = 2
        Me.lbl_stat_4_01.Text = "xPosluzitelj:"
        Me.lbl_stat_4_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_baza_database
        '
        Me.lbl_baza_database.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_baza_database.ForeColor = System.Drawing.Color.White
        Me.lbl_baza_database.Location = New System.Drawing.Point(100, 89)
        Me.lbl_baza_database.Name = "lbl_baza_database"
        Me.lbl_baza_database.Size = New System.Drawing.Size(138, 30)
        Me.lbl_baza_database.TabIndex = 6
        Me.lbl_baza_database.Text = "x BluePOS_2020"
        Me.lbl_baza_database.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4_02
        '
        Me.lbl_stat_4_02.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_4_02.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4_02.Location = New System.Drawing.Point(3, 89)
        Me.lbl_stat_4_02.Name = "lbl_stat_4_02"
        Me.lbl_stat_4_02.Size = New System.Drawing.Size(96, 30)
        Me.lbl_stat_4_02.TabIndex = 5
        Me.lbl_stat_4_02.Text = "xBaza pod.:"
        Me.lbl_stat_4_02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_baza_user
        '
        Me.lbl_baza_user.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_baza_user.ForeColor = System.Drawing.Color.White
        Me.lbl_baza_user.Location = New System.Drawing.Point(100, 120)
        Me.lbl_baza_user.Name = "lbl_baza_user"
        Me.lbl_baza_user.Size = New System.Drawing.Size(138, 30)
        Me.lbl_baza_user.TabIndex = 9
        Me.lbl_baza_user.Text = "x sa"
        Me.lbl_baza_user.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4_03
        '
        Me.lbl_stat_4_03.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_4_03.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4_03.Location = New System.Drawing.Point(3, 120)
        Me.lbl_stat_4_03.Name = "lbl_stat_4_03"
        Me.lbl_stat_4_03.Size = New System.Drawing.Size(96, 30)
        Me.lbl_stat_4_03.TabIndex = 8
        Me.lbl_stat_4_03.Text = "xKorisnik:"
        Me.lbl_stat_4_03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_baza_password
        '
        Me.lbl_baza_password.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_baza_password.ForeColor = System.Drawing.Color.White
        Me.lbl_baza_password.Location = New System.Drawing.Point(100, 151)
        Me.lbl_baza_password.Name = "lbl_baza_password"
        Me.lbl_baza_password.Size = New System.Drawing.Size(113, 30)
        Me.lbl_baza_password.TabIndex = 12
        Me.lbl_baza_password.Text = "x PASSWORD"
        Me.lbl_baza_password.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4_04
        '
        Me.lbl_stat_4_04.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_4_04.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_4_04.Location = New System.Drawing.Point(3, 151)
        Me.lbl_stat_4_04.Name = "lbl_stat_4_04"
        Me.lbl_stat_4_04.Size = New System.Drawing.Size(96, 30)
        Me.lbl_stat_4_04.TabIndex = 11
        Me.lbl_stat_4_04.Text = "xZaporka:"
        Me.lbl_stat_4_04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_nar_item_font
        '
        Me.btn_nar_item_font.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance99.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_font.Appearance = Appearance1
        Me.btn_nar_item_font.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_font.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_font.Location = New System.Drawing.Point(220, 38)
        Me.btn_nar_item_font.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_font.Name = "btn_nar_item_font"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_font.PressedAppearance = Appearance2
        Me.btn_nar_item_font.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_font.TabIndex = 3
        Me.btn_nar_item_font.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_linija_izmedju_stavki_DA
        '
        Me.btn_nar_item_linija_izmedju_stavki_DA.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_linija_izmedju_stavki_DA.Appearance = Appearance3
        Me.btn_nar_item_linija_izmedju_stavki_DA.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btn_nar_item_linija_izmedju_stavki_DA.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_linija_izmedju_stavki_DA.Location = New System.Drawing.Point(210, 79)
        Me.btn_nar_item_linija_izmedju_stavki_DA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_linija_izmedju_stavki_DA.Name = "btn_nar_item_linija_izmedju_stavki_DA"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_linija_izmedju_stavki_DA.PressedAppearance = Appearance4
        Me.btn_nar_item_linija_izmedju_stavki_DA.Size = New System.Drawing.Size(37, 28)
        Me.btn_nar_item_linija_izmedju_stavki_DA.TabIndex = 42
        Me.btn_nar_item_linija_izmedju_stavki_DA.Text = "DA"
        Me.btn_nar_item_linija_izmedju_stavki_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_linija_izmedju_stavki_NE
        '
        Me.btn_nar_item_linija_izmedju_stavki_NE.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.ForeColor = System.Drawing.Color.White
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_linija_izmedju_stavki_NE.Appearance = Appearance5
        Me.btn_nar_item_linija_izmedju_stavki_NE.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btn_nar_item_linija_izmedju_stavki_NE.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_linija_izmedju_stavki_NE.Location = New System.Drawing.Point(249, 79)
        Me.btn_nar_item_linija_izmedju_stavki_NE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_linija_izmedju_stavki_NE.Name = "btn_nar_item_linija_izmedju_stavki_NE"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_linija_izmedju_stavki_NE.PressedAppearance = Appearance6
        Me.btn_nar_item_linija_izmedju_stavki_NE.Size = New System.Drawing.Size(37, 28)
        Me.btn_nar_item_linija_izmedju_stavki_NE.TabIndex = 43
        Me.btn_nar_item_linija_izmedju_stavki_NE.Text = "NE"
        Me.btn_nar_item_linija_izmedju_stavki_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_narudzbe_item
        '
        Me.panel_narudzbe_item.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_ZAGLAVLJE_NARUDZBE)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_STAVKA_NARUDZBE)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_visina_botun_detalji)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_botun_detalji)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_vrijeme_isporuke)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_napomena_artikla)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_kolicina_artikla)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_naziv_artikla)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_vrijeme)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_stol)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_konobar)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_narudzba)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_PRIKAZ_NARUDZBE)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_02)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_narudzba)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_03)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_konobar)
        Me.panel_narudzbe_item.Controls.Add(Me.btn_nar_item_font)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_04)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_stol)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_05)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_vrijeme)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_06)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_naziv_artikla)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_07)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_kolicina_artikla)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_08)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_napomena_artikla)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_09)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_vrijeme_isporuke)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_10)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_botun_detalji)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_01)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_font)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_nar_item_visina_botun_detalji)
        Me.panel_narudzbe_item.Controls.Add(Me.lbl_stat_1_11)
        Me.panel_narudzbe_item.Location = New System.Drawing.Point(8, 50)
        Me.panel_narudzbe_item.Name = "panel_narudzbe_item"
        Me.panel_narudzbe_item.Size = New System.Drawing.Size(274, 433)
        Me.panel_narudzbe_item.TabIndex = 1
        '
        'lbl_stat_ZAGLAVLJE_NARUDZBE
        '
        Me.lbl_stat_ZAGLAVLJE_NARUDZBE.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_ZAGLAVLJE_NARUDZBE.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_ZAGLAVLJE_NARUDZBE.Location = New System.Drawing.Point(12, 67)
        Me.lbl_stat_ZAGLAVLJE_NARUDZBE.Name = "lbl_stat_ZAGLAVLJE_NARUDZBE"
        Me.lbl_stat_ZAGLAVLJE_NARUDZBE.Size = New System.Drawing.Size(253, 24)
        Me.lbl_stat_ZAGLAVLJE_NARUDZBE.TabIndex = 4
        Me.lbl_stat_ZAGLAVLJE_NARUDZBE.Text = "xZAGLAVLJE NARUDZBE"
        Me.lbl_stat_ZAGLAVLJE_NARUDZBE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_STAVKA_NARUDZBE
        '
        Me.lbl_stat_STAVKA_NARUDZBE.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_STAVKA_NARUDZBE.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_STAVKA_NARUDZBE.Location = New System.Drawing.Point(12, 216)
        Me.lbl_stat_STAVKA_NARUDZBE.Name = "lbl_stat_STAVKA_NARUDZBE"
        Me.lbl_stat_STAVKA_NARUDZBE.Size = New System.Drawing.Size(253, 24)
        Me.lbl_stat_STAVKA_NARUDZBE.TabIndex = 17
        Me.lbl_stat_STAVKA_NARUDZBE.Text = "xSTAVKA NARUDZBE"
        Me.lbl_stat_STAVKA_NARUDZBE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_nar_item_visina_botun_detalji
        '
        Me.btn_nar_item_visina_botun_detalji.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_visina_botun_detalji.Appearance = Appearance7
        Me.btn_nar_item_visina_botun_detalji.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_visina_botun_detalji.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_visina_botun_detalji.Location = New System.Drawing.Point(220, 398)
        Me.btn_nar_item_visina_botun_detalji.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_visina_botun_detalji.Name = "btn_nar_item_visina_botun_detalji"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_visina_botun_detalji.PressedAppearance = Appearance8
        Me.btn_nar_item_visina_botun_detalji.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_visina_botun_detalji.TabIndex = 39
        Me.btn_nar_item_visina_botun_detalji.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_botun_detalji
        '
        Me.btn_nar_item_botun_detalji.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_botun_detalji.Appearance = Appearance9
        Me.btn_nar_item_botun_detalji.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_botun_detalji.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_botun_detalji.Location = New System.Drawing.Point(220, 367)
        Me.btn_nar_item_botun_detalji.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_botun_detalji.Name = "btn_nar_item_botun_detalji"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_botun_detalji.PressedAppearance = Appearance10
        Me.btn_nar_item_botun_detalji.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_botun_detalji.TabIndex = 32
        Me.btn_nar_item_botun_detalji.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_vrijeme_isporuke
        '
        Me.btn_nar_item_vrijeme_isporuke.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_vrijeme_isporuke.Appearance = Appearance11
        Me.btn_nar_item_vrijeme_isporuke.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_vrijeme_isporuke.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_vrijeme_isporuke.Location = New System.Drawing.Point(220, 336)
        Me.btn_nar_item_vrijeme_isporuke.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_vrijeme_isporuke.Name = "btn_nar_item_vrijeme_isporuke"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_vrijeme_isporuke.PressedAppearance = Appearance12
        Me.btn_nar_item_vrijeme_isporuke.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_vrijeme_isporuke.TabIndex = 29
        Me.btn_nar_item_vrijeme_isporuke.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_napomena_artikla
        '
        Me.btn_nar_item_napomena_artikla.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_napomena_artikla.Appearance = Appearance13
        Me.btn_nar_item_napomena_artikla.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_napomena_artikla.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_napomena_artikla.Location = New System.Drawing.Point(220, 305)
        Me.btn_nar_item_napomena_artikla.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_napomena_artikla.Name = "btn_nar_item_napomena_artikla"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_napomena_artikla.PressedAppearance = Appearance14
        Me.btn_nar_item_napomena_artikla.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_napomena_artikla.TabIndex = 26
        Me.btn_nar_item_napomena_artikla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_kolicina_artikla
        '
        Me.btn_nar_item_kolicina_artikla.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_kolicina_artikla.Appearance = Appearance15
        Me.btn_nar_item_kolicina_artikla.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_kolicina_artikla.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_kolicina_artikla.Location = New System.Drawing.Point(220, 274)
        Me.btn_nar_item_kolicina_artikla.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_kolicina_artikla.Name = "btn_nar_item_kolicina_artikla"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_kolicina_artikla.PressedAppearance = Appearance16
        Me.btn_nar_item_kolicina_artikla.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_kolicina_artikla.TabIndex = 23
        Me.btn_nar_item_kolicina_artikla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_naziv_artikla
        '
        Me.btn_nar_item_naziv_artikla.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        Appearance17.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_naziv_artikla.Appearance = Appearance17
        Me.btn_nar_item_naziv_artikla.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_naziv_artikla.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_naziv_artikla.Location = New System.Drawing.Point(220, 243)
        Me.btn_nar_item_naziv_artikla.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_naziv_artikla.Name = "btn_nar_item_naziv_artikla"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_naziv_artikla.PressedAppearance = Appearance18
        Me.btn_nar_item_naziv_artikla.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_naziv_artikla.TabIndex = 20
        Me.btn_nar_item_naziv_artikla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_vrijeme
        '
        Me.btn_nar_item_vrijeme.AcceptsFocus = False
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        Appearance19.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance19.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance19.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_vrijeme.Appearance = Appearance19
        Me.btn_nar_item_vrijeme.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_vrijeme.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_vrijeme.Location = New System.Drawing.Point(149, 187)
        Me.btn_nar_item_vrijeme.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_vrijeme.Name = "btn_nar_item_vrijeme"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_vrijeme.PressedAppearance = Appearance20
        Me.btn_nar_item_vrijeme.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_vrijeme.TabIndex = 16
        Me.btn_nar_item_vrijeme.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_stol
        '
        Me.btn_nar_item_stol.AcceptsFocus = False
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.White
        Appearance21.Image = CType(resources.GetObject("Appearance19.Image"), Object)
        Appearance21.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance21.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_stol.Appearance = Appearance21
        Me.btn_nar_item_stol.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_stol.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_stol.Location = New System.Drawing.Point(149, 156)
        Me.btn_nar_item_stol.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_stol.Name = "btn_nar_item_stol"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_stol.PressedAppearance = Appearance22
        Me.btn_nar_item_stol.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_stol.TabIndex = 13
        Me.btn_nar_item_stol.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_konobar
        '
        Me.btn_nar_item_konobar.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        Appearance23.Image = CType(resources.GetObject("Appearance21.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance23.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_konobar.Appearance = Appearance23
        Me.btn_nar_item_konobar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_konobar.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_konobar.Location = New System.Drawing.Point(149, 125)
        Me.btn_nar_item_konobar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_konobar.Name = "btn_nar_item_konobar"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_konobar.PressedAppearance = Appearance24
        Me.btn_nar_item_konobar.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_konobar.TabIndex = 10
        Me.btn_nar_item_konobar.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_narudzba
        '
        Me.btn_nar_item_narudzba.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        Appearance25.Image = CType(resources.GetObject("Appearance41.Image"), Object)
        Appearance25.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_narudzba.Appearance = Appearance25
        Me.btn_nar_item_narudzba.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_item_narudzba.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_narudzba.Location = New System.Drawing.Point(149, 94)
        Me.btn_nar_item_narudzba.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_narudzba.Name = "btn_nar_item_narudzba"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_narudzba.PressedAppearance = Appearance26
        Me.btn_nar_item_narudzba.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_item_narudzba.TabIndex = 7
        Me.btn_nar_item_narudzba.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_PRIKAZ_NARUDZBE
        '
        Me.lbl_stat_PRIKAZ_NARUDZBE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_PRIKAZ_NARUDZBE.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_PRIKAZ_NARUDZBE.Location = New System.Drawing.Point(4, 4)
        Me.lbl_stat_PRIKAZ_NARUDZBE.Name = "lbl_stat_PRIKAZ_NARUDZBE"
        Me.lbl_stat_PRIKAZ_NARUDZBE.Size = New System.Drawing.Size(261, 30)
        Me.lbl_stat_PRIKAZ_NARUDZBE.TabIndex = 0
        Me.lbl_stat_PRIKAZ_NARUDZBE.Text = "xPRIKAZ NARUDZBE"
        Me.lbl_stat_PRIKAZ_NARUDZBE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_nar_item_prikazi_samo_nedovrsene_DA
        '
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.AcceptsFocus = False
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.ForeColor = System.Drawing.Color.White
        Appearance27.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.Appearance = Appearance27
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.Location = New System.Drawing.Point(210, 42)
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.Name = "btn_nar_item_prikazi_samo_nedovrsene_DA"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.PressedAppearance = Appearance28
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.Size = New System.Drawing.Size(37, 28)
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.TabIndex = 35
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.Text = "DA"
        Me.btn_nar_item_prikazi_samo_nedovrsene_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_prikazi_samo_nedovrsene_NE
        '
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.AcceptsFocus = False
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.ForeColor = System.Drawing.Color.White
        Appearance29.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance29.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.Appearance = Appearance29
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.Location = New System.Drawing.Point(249, 42)
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.Name = "btn_nar_item_prikazi_samo_nedovrsene_NE"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.PressedAppearance = Appearance30
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.Size = New System.Drawing.Size(37, 28)
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.TabIndex = 36
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.Text = "NE"
        Me.btn_nar_item_prikazi_samo_nedovrsene_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_nar_item_prikazi_samo_nedovrsene
        '
        Me.lbl_nar_item_prikazi_samo_nedovrsene.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_prikazi_samo_nedovrsene.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_prikazi_samo_nedovrsene.Location = New System.Drawing.Point(147, 40)
        Me.lbl_nar_item_prikazi_samo_nedovrsene.Name = "lbl_nar_item_prikazi_samo_nedovrsene"
        Me.lbl_nar_item_prikazi_samo_nedovrsene.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_prikazi_samo_nedovrsene.TabIndex = 34
        Me.lbl_nar_item_prikazi_samo_nedovrsene.Text = "x DA"
        Me.lbl_nar_item_prikazi_samo_nedovrsene.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1_13
        '
        Me.lbl_stat_1_13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1_13.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_13.Location = New System.Drawing.Point(4, 40)
        Me.lbl_stat_1_13.Name = "lbl_stat_1_13"
        Me.lbl_stat_1_13.Size = New System.Drawing.Size(142, 30)
        Me.lbl_stat_1_13.TabIndex = 33
        Me.lbl_stat_1_13.Text = "x Prikazi samo nedovrsene stavke:"
        Me.lbl_stat_1_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel_narudzbe_sve
        '
        Me.panel_narudzbe_sve.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.panel_narudzbe_sve.Controls.Add(Me.btn_nar_all_slide_index)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_stat_2_06)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_nar_all_slide_index)
        Me.panel_narudzbe_sve.Controls.Add(Me.btn_nar_all_prikaz_samo_nedov_nar_DA)
        Me.panel_narudzbe_sve.Controls.Add(Me.btn_nar_all_prikaz_samo_nedov_nar_NE)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_nar_all_prikaz_samo_nedov_nar)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_stat_2_05)
        Me.panel_narudzbe_sve.Controls.Add(Me.btn_nar_all_prikaz_max_br_nar)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_stat_2_04)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_nar_all_prikaz_max_br_nar)
        Me.panel_narudzbe_sve.Controls.Add(Me.btn_nar_all_jedna_po_koloni_DA)
        Me.panel_narudzbe_sve.Controls.Add(Me.btn_nar_all_jedna_po_koloni_NE)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_nar_all_jedna_po_koloni)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_stat_2_03)
        Me.panel_narudzbe_sve.Controls.Add(Me.btn_nar_all_razmak_narudzbi)
        Me.panel_narudzbe_sve.Controls.Add(Me.btn_nar_all_broj_kolona)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_stat_2_01)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_stat_PRIKAZ_SVIH_NARUDZBI)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_nar_all_broj_kolona)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_stat_2_02)
        Me.panel_narudzbe_sve.Controls.Add(Me.lbl_nar_all_razmak_narudzbi)
        Me.panel_narudzbe_sve.Location = New System.Drawing.Point(288, 214)
        Me.panel_narudzbe_sve.Name = "panel_narudzbe_sve"
        Me.panel_narudzbe_sve.Size = New System.Drawing.Size(294, 245)
        Me.panel_narudzbe_sve.TabIndex = 2
        '
        'btn_nar_all_slide_index
        '
        Me.btn_nar_all_slide_index.AcceptsFocus = False
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.ForeColor = System.Drawing.Color.White
        Appearance31.Image = CType(resources.GetObject("Appearance57.Image"), Object)
        Appearance31.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance31.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_all_slide_index.Appearance = Appearance31
        Me.btn_nar_all_slide_index.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_all_slide_index.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_all_slide_index.Location = New System.Drawing.Point(241, 131)
        Me.btn_nar_all_slide_index.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_all_slide_index.Name = "btn_nar_all_slide_index"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_all_slide_index.PressedAppearance = Appearance32
        Me.btn_nar_all_slide_index.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_all_slide_index.TabIndex = 20
        Me.btn_nar_all_slide_index.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_2_06
        '
        Me.lbl_stat_2_06.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_2_06.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2_06.Location = New System.Drawing.Point(4, 129)
        Me.lbl_stat_2_06.Name = "lbl_stat_2_06"
        Me.lbl_stat_2_06.Size = New System.Drawing.Size(177, 30)
        Me.lbl_stat_2_06.TabIndex = 18
        Me.lbl_stat_2_06.Text = "xSlide index pomicanja:"
        Me.lbl_stat_2_06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_all_slide_index
        '
        Me.lbl_nar_all_slide_index.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_all_slide_index.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_all_slide_index.Location = New System.Drawing.Point(182, 129)
        Me.lbl_nar_all_slide_index.Name = "lbl_nar_all_slide_index"
        Me.lbl_nar_all_slide_index.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_all_slide_index.TabIndex = 19
        Me.lbl_nar_all_slide_index.Text = "x 45"
        Me.lbl_nar_all_slide_index.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_nar_all_prikaz_samo_nedov_nar_DA
        '
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.AcceptsFocus = False
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance33.FontData.BoldAsString = "True"
        Appearance33.ForeColor = System.Drawing.Color.White
        Appearance33.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance33.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.Appearance = Appearance33
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.Location = New System.Drawing.Point(210, 205)
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.Name = "btn_nar_all_prikaz_samo_nedov_nar_DA"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.PressedAppearance = Appearance34
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.Size = New System.Drawing.Size(37, 28)
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.TabIndex = 16
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.Text = "DA"
        Me.btn_nar_all_prikaz_samo_nedov_nar_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_all_prikaz_samo_nedov_nar_NE
        '
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.AcceptsFocus = False
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance35.FontData.BoldAsString = "True"
        Appearance35.ForeColor = System.Drawing.Color.White
        Appearance35.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance35.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.Appearance = Appearance35
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.Location = New System.Drawing.Point(249, 205)
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.Name = "btn_nar_all_prikaz_samo_nedov_nar_NE"
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.PressedAppearance = Appearance36
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.Size = New System.Drawing.Size(37, 28)
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.TabIndex = 17
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.Text = "NE"
        Me.btn_nar_all_prikaz_samo_nedov_nar_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_nar_all_prikaz_samo_nedov_nar
        '
        Me.lbl_nar_all_prikaz_samo_nedov_nar.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_all_prikaz_samo_nedov_nar.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_all_prikaz_samo_nedov_nar.Location = New System.Drawing.Point(147, 203)
        Me.lbl_nar_all_prikaz_samo_nedov_nar.Name = "lbl_nar_all_prikaz_samo_nedov_nar"
        Me.lbl_nar_all_prikaz_samo_nedov_nar.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_all_prikaz_samo_nedov_nar.TabIndex = 15
        Me.lbl_nar_all_prikaz_samo_nedov_nar.Text = "x DA"
        Me.lbl_nar_all_prikaz_samo_nedov_nar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_05
        '
        Me.lbl_stat_2_05.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2_05.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2_05.Location = New System.Drawing.Point(4, 203)
        Me.lbl_stat_2_05.Name = "lbl_stat_2_05"
        Me.lbl_stat_2_05.Size = New System.Drawing.Size(142, 30)
        Me.lbl_stat_2_05.TabIndex = 14
        Me.lbl_stat_2_05.Text = "x Prikaz samo nedovrsenih narudzbi:"
        Me.lbl_stat_2_05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_nar_all_prikaz_max_br_nar
        '
        Me.btn_nar_all_prikaz_max_br_nar.AcceptsFocus = False
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.ForeColor = System.Drawing.Color.White
        Appearance37.Image = CType(resources.GetObject("Appearance29.Image"), Object)
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_all_prikaz_max_br_nar.Appearance = Appearance37
        Me.btn_nar_all_prikaz_max_br_nar.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_all_prikaz_max_br_nar.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_all_prikaz_max_br_nar.Location = New System.Drawing.Point(241, 38)
        Me.btn_nar_all_prikaz_max_br_nar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_all_prikaz_max_br_nar.Name = "btn_nar_all_prikaz_max_br_nar"
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_all_prikaz_max_br_nar.PressedAppearance = Appearance38
        Me.btn_nar_all_prikaz_max_br_nar.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_all_prikaz_max_br_nar.TabIndex = 3
        Me.btn_nar_all_prikaz_max_br_nar.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_2_04
        '
        Me.lbl_stat_2_04.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_2_04.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2_04.Location = New System.Drawing.Point(4, 36)
        Me.lbl_stat_2_04.Name = "lbl_stat_2_04"
        Me.lbl_stat_2_04.Size = New System.Drawing.Size(177, 30)
        Me.lbl_stat_2_04.TabIndex = 1
        Me.lbl_stat_2_04.Text = "Max. broj prikaza narudzbi:"
        Me.lbl_stat_2_04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_all_prikaz_max_br_nar
        '
        Me.lbl_nar_all_prikaz_max_br_nar.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_all_prikaz_max_br_nar.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_all_prikaz_max_br_nar.Location = New System.Drawing.Point(182, 36)
        Me.lbl_nar_all_prikaz_max_br_nar.Name = "lbl_nar_all_prikaz_max_br_nar"
        Me.lbl_nar_all_prikaz_max_br_nar.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_all_prikaz_max_br_nar.TabIndex = 2
        Me.lbl_nar_all_prikaz_max_br_nar.Text = "x 45"
        Me.lbl_nar_all_prikaz_max_br_nar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_nar_all_jedna_po_koloni_DA
        '
        Me.btn_nar_all_jedna_po_koloni_DA.AcceptsFocus = False
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.ForeColor = System.Drawing.Color.White
        Appearance39.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance39.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_all_jedna_po_koloni_DA.Appearance = Appearance39
        Me.btn_nar_all_jedna_po_koloni_DA.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btn_nar_all_jedna_po_koloni_DA.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_all_jedna_po_koloni_DA.Location = New System.Drawing.Point(210, 169)
        Me.btn_nar_all_jedna_po_koloni_DA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_all_jedna_po_koloni_DA.Name = "btn_nar_all_jedna_po_koloni_DA"
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_all_jedna_po_koloni_DA.PressedAppearance = Appearance40
        Me.btn_nar_all_jedna_po_koloni_DA.Size = New System.Drawing.Size(37, 28)
        Me.btn_nar_all_jedna_po_koloni_DA.TabIndex = 12
        Me.btn_nar_all_jedna_po_koloni_DA.Text = "DA"
        Me.btn_nar_all_jedna_po_koloni_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_all_jedna_po_koloni_NE
        '
        Me.btn_nar_all_jedna_po_koloni_NE.AcceptsFocus = False
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance41.FontData.BoldAsString = "True"
        Appearance41.ForeColor = System.Drawing.Color.White
        Appearance41.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance41.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_all_jedna_po_koloni_NE.Appearance = Appearance41
        Me.btn_nar_all_jedna_po_koloni_NE.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btn_nar_all_jedna_po_koloni_NE.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_all_jedna_po_koloni_NE.Location = New System.Drawing.Point(249, 169)
        Me.btn_nar_all_jedna_po_koloni_NE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_all_jedna_po_koloni_NE.Name = "btn_nar_all_jedna_po_koloni_NE"
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_all_jedna_po_koloni_NE.PressedAppearance = Appearance42
        Me.btn_nar_all_jedna_po_koloni_NE.Size = New System.Drawing.Size(37, 28)
        Me.btn_nar_all_jedna_po_koloni_NE.TabIndex = 13
        Me.btn_nar_all_jedna_po_koloni_NE.Text = "NE"
        Me.btn_nar_all_jedna_po_koloni_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_nar_all_jedna_po_koloni
        '
        Me.lbl_nar_all_jedna_po_koloni.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_all_jedna_po_koloni.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_all_jedna_po_koloni.Location = New System.Drawing.Point(147, 167)
        Me.lbl_nar_all_jedna_po_koloni.Name = "lbl_nar_all_jedna_po_koloni"
        Me.lbl_nar_all_jedna_po_koloni.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_all_jedna_po_koloni.TabIndex = 11
        Me.lbl_nar_all_jedna_po_koloni.Text = "x DA"
        Me.lbl_nar_all_jedna_po_koloni.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2_03
        '
        Me.lbl_stat_2_03.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_2_03.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_2_03.Location = New System.Drawing.Point(4, 167)
        Me.lbl_stat_2_03.Name = "lbl_stat_2_03"
        Me.lbl_stat_2_03.Size = New System.Drawing.Size(142, 30)
        Me.lbl_stat_2_03.TabIndex = 10
        Me.lbl_stat_2_03.Text = "x Jedna narudzba po koloni:"
        Me.lbl_stat_2_03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_nar_all_razmak_narudzbi
        '
        Me.btn_nar_all_razmak_narudzbi.AcceptsFocus = False
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.ForeColor = System.Drawing.Color.White
        Appearance43.Image = CType(resources.GetObject("Appearance49.Image"), Object)
        Appearance43.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance43.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_all_razmak_narudzbi.Appearance = Appearance43
        Me.btn_nar_all_razmak_narudzbi.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_all_razmak_narudzbi.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_all_razmak_narudzbi.Location = New System.Drawing.Point(241, 100)
        Me.btn_nar_all_razmak_narudzbi.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_all_razmak_narudzbi.Name = "btn_nar_all_razmak_narudzbi"
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_all_razmak_narudzbi.PressedAppearance = Appearance44
        Me.btn_nar_all_razmak_narudzbi.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_all_razmak_narudzbi.TabIndex = 9
        Me.btn_nar_all_razmak_narudzbi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_all_broj_kolona
        '
        Me.btn_nar_all_broj_kolona.AcceptsFocus = False
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ForeColor = System.Drawing.Color.White
        Appearance45.Image = CType(resources.GetObject("Appearance59.Image"), Object)
        Appearance45.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance45.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_all_broj_kolona.Appearance = Appearance45
        Me.btn_nar_all_broj_kolona.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_nar_all_broj_kolona.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_all_broj_kolona.Location = New System.Drawing.Point(241, 69)
        Me.btn_nar_all_broj_kolona.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_all_broj_kolona.Name = "btn_nar_all_broj_kolona"
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_all_broj_kolona.PressedAppearance = Appearance46
        Me.btn_nar_all_broj_kolona.Size = New System.Drawing.Size(45, 28)
        Me.btn_nar_all_broj_kolona.TabIndex = 6
        Me.btn_nar_all_broj_kolona.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_PRIKAZ_SVIH_NARUDZBI
        '
        Me.lbl_stat_PRIKAZ_SVIH_NARUDZBI.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_PRIKAZ_SVIH_NARUDZBI.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_PRIKAZ_SVIH_NARUDZBI.Location = New System.Drawing.Point(4, 4)
        Me.lbl_stat_PRIKAZ_SVIH_NARUDZBI.Name = "lbl_stat_PRIKAZ_SVIH_NARUDZBI"
        Me.lbl_stat_PRIKAZ_SVIH_NARUDZBI.Size = New System.Drawing.Size(282, 30)
        Me.lbl_stat_PRIKAZ_SVIH_NARUDZBI.TabIndex = 0
        Me.lbl_stat_PRIKAZ_SVIH_NARUDZBI.Text = "xPRIKAZ SVIH NARUDZBI"
        Me.lbl_stat_PRIKAZ_SVIH_NARUDZBI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel_database
        '
        Me.panel_database.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.panel_database.Controls.Add(Me.lbl_baza_password_hidden)
        Me.panel_database.Controls.Add(Me.btn_baza_test)
        Me.panel_database.Controls.Add(Me.btn_baza_password)
        Me.panel_database.Controls.Add(Me.btn_baza_user)
        Me.panel_database.Controls.Add(Me.btn_baza_database)
        Me.panel_database.Controls.Add(Me.btn_baza_host)
        Me.panel_database.Controls.Add(Me.lbl_stat_4_01)
        Me.panel_database.Controls.Add(Me.lbl_stat_BAZA_PODATAKA)
        Me.panel_database.Controls.Add(Me.lbl_baza_host)
        Me.panel_database.Controls.Add(Me.lbl_stat_4_02)
        Me.panel_database.Controls.Add(Me.lbl_baza_database)
        Me.panel_database.Controls.Add(Me.lbl_stat_4_03)
        Me.panel_database.Controls.Add(Me.lbl_baza_user)
        Me.panel_database.Controls.Add(Me.lbl_stat_4_04)
        Me.panel_database.Controls.Add(Me.lbl_baza_password)
        Me.panel_database.Location = New System.Drawing.Point(588, 164)
        Me.panel_database.Name = "panel_database"
        Me.panel_database.Size = New System.Drawing.Size(294, 190)
        Me.panel_database.TabIndex = 4
        '
        'lbl_baza_password_hidden
        '
        Me.lbl_baza_password_hidden.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_baza_password_hidden.ForeColor = System.Drawing.Color.White
        Me.lbl_baza_password_hidden.Location = New System.Drawing.Point(214, 151)
        Me.lbl_baza_password_hidden.Name = "lbl_baza_password_hidden"
        Me.lbl_baza_password_hidden.Size = New System.Drawing.Size(24, 30)
        Me.lbl_baza_password_hidden.TabIndex = 13
        Me.lbl_baza_password_hidden.Text = "x PASSWORD"
        Me.lbl_baza_password_hidden.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_baza_password_hidden.Visible = False
        '
        'btn_baza_test
        '
        Me.btn_baza_test.AcceptsFocus = False
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance47.ForeColor = System.Drawing.Color.White
        Appearance47.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance47.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_baza_test.Appearance = Appearance47
        Me.btn_baza_test.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_baza_test.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_baza_test.Location = New System.Drawing.Point(241, 7)
        Me.btn_baza_test.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_baza_test.Name = "btn_baza_test"
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_baza_test.PressedAppearance = Appearance48
        Me.btn_baza_test.Size = New System.Drawing.Size(45, 28)
        Me.btn_baza_test.TabIndex = 1
        Me.btn_baza_test.Text = "TEST"
        Me.btn_baza_test.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_baza_password
        '
        Me.btn_baza_password.AcceptsFocus = False
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.ForeColor = System.Drawing.Color.White
        Appearance49.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance49.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance49.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_baza_password.Appearance = Appearance49
        Me.btn_baza_password.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_baza_password.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_baza_password.Location = New System.Drawing.Point(241, 153)
        Me.btn_baza_password.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_baza_password.Name = "btn_baza_password"
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_baza_password.PressedAppearance = Appearance50
        Me.btn_baza_password.Size = New System.Drawing.Size(45, 28)
        Me.btn_baza_password.TabIndex = 14
        Me.btn_baza_password.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_baza_user
        '
        Me.btn_baza_user.AcceptsFocus = False
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance51.FontData.BoldAsString = "True"
        Appearance51.ForeColor = System.Drawing.Color.White
        Appearance51.Image = CType(resources.GetObject("Appearance31.Image"), Object)
        Appearance51.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance51.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_baza_user.Appearance = Appearance51
        Me.btn_baza_user.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_baza_user.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_baza_user.Location = New System.Drawing.Point(241, 122)
        Me.btn_baza_user.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_baza_user.Name = "btn_baza_user"
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_baza_user.PressedAppearance = Appearance52
        Me.btn_baza_user.Size = New System.Drawing.Size(45, 28)
        Me.btn_baza_user.TabIndex = 10
        Me.btn_baza_user.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_baza_database
        '
        Me.btn_baza_database.AcceptsFocus = False
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance53.FontData.BoldAsString = "True"
        Appearance53.ForeColor = System.Drawing.Color.White
        Appearance53.Image = CType(resources.GetObject("Appearance33.Image"), Object)
        Appearance53.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance53.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_baza_database.Appearance = Appearance53
        Me.btn_baza_database.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_baza_database.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_baza_database.Location = New System.Drawing.Point(241, 91)
        Me.btn_baza_database.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_baza_database.Name = "btn_baza_database"
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_baza_database.PressedAppearance = Appearance54
        Me.btn_baza_database.Size = New System.Drawing.Size(45, 28)
        Me.btn_baza_database.TabIndex = 7
        Me.btn_baza_database.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_baza_host
        '
        Me.btn_baza_host.AcceptsFocus = False
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance55.FontData.BoldAsString = "True"
        Appearance55.ForeColor = System.Drawing.Color.White
        Appearance55.Image = CType(resources.GetObject("Appearance35.Image"), Object)
        Appearance55.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance55.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_baza_host.Appearance = Appearance55
        Me.btn_baza_host.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_baza_host.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_baza_host.Location = New System.Drawing.Point(241, 60)
        Me.btn_baza_host.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_baza_host.Name = "btn_baza_host"
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_baza_host.PressedAppearance = Appearance56
        Me.btn_baza_host.Size = New System.Drawing.Size(45, 28)
        Me.btn_baza_host.TabIndex = 4
        Me.btn_baza_host.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_BAZA_PODATAKA
        '
        Me.lbl_stat_BAZA_PODATAKA.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_BAZA_PODATAKA.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_BAZA_PODATAKA.Location = New System.Drawing.Point(4, 4)
        Me.lbl_stat_BAZA_PODATAKA.Name = "lbl_stat_BAZA_PODATAKA"
        Me.lbl_stat_BAZA_PODATAKA.Size = New System.Drawing.Size(234, 30)
        Me.lbl_stat_BAZA_PODATAKA.TabIndex = 0
        Me.lbl_stat_BAZA_PODATAKA.Text = "xBAZA PODATAKA"
        Me.lbl_stat_BAZA_PODATAKA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel_rad
        '
        Me.panel_rad.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.panel_rad.Controls.Add(Me.btn_rad_mjesto_izdavanja_ID)
        Me.panel_rad.Controls.Add(Me.lbl_stat_3_02)
        Me.panel_rad.Controls.Add(Me.lbl_rad_mjesto_izdavanja_ID)
        Me.panel_rad.Controls.Add(Me.btn_rad_interval_azuriranja)
        Me.panel_rad.Controls.Add(Me.lbl_stat_POSTAVKE_RADA)
        Me.panel_rad.Controls.Add(Me.lbl_stat_3_01)
        Me.panel_rad.Controls.Add(Me.lbl_rad_interval_azuriranja)
        Me.panel_rad.Location = New System.Drawing.Point(588, 50)
        Me.panel_rad.Name = "panel_rad"
        Me.panel_rad.Size = New System.Drawing.Size(294, 108)
        Me.panel_rad.TabIndex = 3
        '
        'btn_rad_mjesto_izdavanja_ID
        '
        Me.btn_rad_mjesto_izdavanja_ID.AcceptsFocus = False
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance57.FontData.BoldAsString = "True"
        Appearance57.ForeColor = System.Drawing.Color.White
        Appearance57.Image = CType(resources.GetObject("Appearance61.Image"), Object)
        Appearance57.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance57.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_rad_mjesto_izdavanja_ID.Appearance = Appearance57
        Me.btn_rad_mjesto_izdavanja_ID.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_rad_mjesto_izdavanja_ID.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_rad_mjesto_izdavanja_ID.Location = New System.Drawing.Point(241, 69)
        Me.btn_rad_mjesto_izdavanja_ID.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_rad_mjesto_izdavanja_ID.Name = "btn_rad_mjesto_izdavanja_ID"
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_rad_mjesto_izdavanja_ID.PressedAppearance = Appearance58
        Me.btn_rad_mjesto_izdavanja_ID.Size = New System.Drawing.Size(45, 28)
        Me.btn_rad_mjesto_izdavanja_ID.TabIndex = 6
        Me.btn_rad_mjesto_izdavanja_ID.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_3_02
        '
        Me.lbl_stat_3_02.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbl_stat_3_02.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_3_02.Location = New System.Drawing.Point(4, 67)
        Me.lbl_stat_3_02.Name = "lbl_stat_3_02"
        Me.lbl_stat_3_02.Size = New System.Drawing.Size(158, 30)
        Me.lbl_stat_3_02.TabIndex = 4
        Me.lbl_stat_3_02.Text = "xMjesto izdavanja ID:"
        Me.lbl_stat_3_02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_rad_mjesto_izdavanja_ID
        '
        Me.lbl_rad_mjesto_izdavanja_ID.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_rad_mjesto_izdavanja_ID.ForeColor = System.Drawing.Color.White
        Me.lbl_rad_mjesto_izdavanja_ID.Location = New System.Drawing.Point(163, 67)
        Me.lbl_rad_mjesto_izdavanja_ID.Name = "lbl_rad_mjesto_izdavanja_ID"
        Me.lbl_rad_mjesto_izdavanja_ID.Size = New System.Drawing.Size(76, 30)
        Me.lbl_rad_mjesto_izdavanja_ID.TabIndex = 5
        Me.lbl_rad_mjesto_izdavanja_ID.Text = "x 4567"
        Me.lbl_rad_mjesto_izdavanja_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_rad_interval_azuriranja
        '
        Me.btn_rad_interval_azuriranja.AcceptsFocus = False
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance59.FontData.BoldAsString = "True"
        Appearance59.ForeColor = System.Drawing.Color.White
        Appearance59.Image = CType(resources.GetObject("Appearance63.Image"), Object)
        Appearance59.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance59.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_rad_interval_azuriranja.Appearance = Appearance59
        Me.btn_rad_interval_azuriranja.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_rad_interval_azuriranja.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_rad_interval_azuriranja.Location = New System.Drawing.Point(241, 38)
        Me.btn_rad_interval_azuriranja.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_rad_interval_azuriranja.Name = "btn_rad_interval_azuriranja"
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_rad_interval_azuriranja.PressedAppearance = Appearance60
        Me.btn_rad_interval_azuriranja.Size = New System.Drawing.Size(45, 28)
        Me.btn_rad_interval_azuriranja.TabIndex = 3
        Me.btn_rad_interval_azuriranja.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_POSTAVKE_RADA
        '
        Me.lbl_stat_POSTAVKE_RADA.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_POSTAVKE_RADA.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_POSTAVKE_RADA.Location = New System.Drawing.Point(4, 4)
        Me.lbl_stat_POSTAVKE_RADA.Name = "lbl_stat_POSTAVKE_RADA"
        Me.lbl_stat_POSTAVKE_RADA.Size = New System.Drawing.Size(282, 30)
        Me.lbl_stat_POSTAVKE_RADA.TabIndex = 0
        Me.lbl_stat_POSTAVKE_RADA.Text = "xPOSTAVKE RADA"
        Me.lbl_stat_POSTAVKE_RADA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance61.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance61.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance61.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance61
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(682, 488)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance62
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(200, 72)
        Me.UltraButton_Cancel.TabIndex = 6
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance63.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance63.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance63.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance63
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(474, 488)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance64
        Me.UltraButton_OK.Size = New System.Drawing.Size(200, 72)
        Me.UltraButton_OK.TabIndex = 5
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_narudzbe_item_stavka
        '
        Me.panel_narudzbe_item_stavka.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.lbl_stat_1_14)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.lbl_nar_item_prvo_stavke_u_cekanju)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.btn_nar_item_prvo_stavke_u_cekanju_NE)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.btn_nar_item_prvo_stavke_u_cekanju_DA)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.btn_nar_item_prikazi_samo_nedovrsene_DA)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.btn_nar_item_prikazi_samo_nedovrsene_NE)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.lbl_stat_PRIKAZ_STAVKA_NARUDZBE)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.lbl_nar_item_prikazi_samo_nedovrsene)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.lbl_stat_1_12)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.lbl_stat_1_13)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.lbl_nar_item_linija_izmedju_stavki)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.btn_nar_item_linija_izmedju_stavki_NE)
        Me.panel_narudzbe_item_stavka.Controls.Add(Me.btn_nar_item_linija_izmedju_stavki_DA)
        Me.panel_narudzbe_item_stavka.Location = New System.Drawing.Point(288, 50)
        Me.panel_narudzbe_item_stavka.Name = "panel_narudzbe_item_stavka"
        Me.panel_narudzbe_item_stavka.Size = New System.Drawing.Size(294, 158)
        Me.panel_narudzbe_item_stavka.TabIndex = 7
        '
        'lbl_stat_1_14
        '
        Me.lbl_stat_1_14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1_14.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_1_14.Location = New System.Drawing.Point(4, 114)
        Me.lbl_stat_1_14.Name = "lbl_stat_1_14"
        Me.lbl_stat_1_14.Size = New System.Drawing.Size(142, 30)
        Me.lbl_stat_1_14.TabIndex = 44
        Me.lbl_stat_1_14.Text = "x Prvo stavke u cekanju:"
        Me.lbl_stat_1_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nar_item_prvo_stavke_u_cekanju
        '
        Me.lbl_nar_item_prvo_stavke_u_cekanju.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nar_item_prvo_stavke_u_cekanju.ForeColor = System.Drawing.Color.White
        Me.lbl_nar_item_prvo_stavke_u_cekanju.Location = New System.Drawing.Point(147, 114)
        Me.lbl_nar_item_prvo_stavke_u_cekanju.Name = "lbl_nar_item_prvo_stavke_u_cekanju"
        Me.lbl_nar_item_prvo_stavke_u_cekanju.Size = New System.Drawing.Size(55, 30)
        Me.lbl_nar_item_prvo_stavke_u_cekanju.TabIndex = 45
        Me.lbl_nar_item_prvo_stavke_u_cekanju.Text = "x DA"
        Me.lbl_nar_item_prvo_stavke_u_cekanju.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn_nar_item_prvo_stavke_u_cekanju_NE
        '
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.AcceptsFocus = False
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance65.FontData.BoldAsString = "True"
        Appearance65.ForeColor = System.Drawing.Color.White
        Appearance65.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance65.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.Appearance = Appearance65
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.Location = New System.Drawing.Point(249, 116)
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.Name = "btn_nar_item_prvo_stavke_u_cekanju_NE"
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.PressedAppearance = Appearance66
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.Size = New System.Drawing.Size(37, 28)
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.TabIndex = 47
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.Text = "NE"
        Me.btn_nar_item_prvo_stavke_u_cekanju_NE.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_nar_item_prvo_stavke_u_cekanju_DA
        '
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.AcceptsFocus = False
        Appearance67.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance67.FontData.BoldAsString = "True"
        Appearance67.ForeColor = System.Drawing.Color.White
        Appearance67.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance67.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.Appearance = Appearance67
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold)
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.ImageSize = New System.Drawing.Size(24, 24)
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.Location = New System.Drawing.Point(210, 116)
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.Name = "btn_nar_item_prvo_stavke_u_cekanju_DA"
        Appearance68.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.PressedAppearance = Appearance68
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.Size = New System.Drawing.Size(37, 28)
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.TabIndex = 46
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.Text = "DA"
        Me.btn_nar_item_prvo_stavke_u_cekanju_DA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_PRIKAZ_STAVKA_NARUDZBE
        '
        Me.lbl_stat_PRIKAZ_STAVKA_NARUDZBE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_PRIKAZ_STAVKA_NARUDZBE.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_stat_PRIKAZ_STAVKA_NARUDZBE.Location = New System.Drawing.Point(4, 4)
        Me.lbl_stat_PRIKAZ_STAVKA_NARUDZBE.Name = "lbl_stat_PRIKAZ_STAVKA_NARUDZBE"
        Me.lbl_stat_PRIKAZ_STAVKA_NARUDZBE.Size = New System.Drawing.Size(282, 30)
        Me.lbl_stat_PRIKAZ_STAVKA_NARUDZBE.TabIndex = 0
        Me.lbl_stat_PRIKAZ_STAVKA_NARUDZBE.Text = "xPRIKAZ STAVKA NARUDZBE"
        Me.lbl_stat_PRIKAZ_STAVKA_NARUDZBE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Main_POSTAVKE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(890, 568)
        Me.Controls.Add(Me.panel_narudzbe_item_stavka)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.panel_rad)
        Me.Controls.Add(Me.panel_database)
        Me.Controls.Add(Me.panel_narudzbe_item)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.panel_narudzbe_sve)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Main_POSTAVKE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Main_POSTAVKE"
        Me.panel_narudzbe_item.ResumeLayout(False)
        Me.panel_narudzbe_sve.ResumeLayout(False)
        Me.panel_database.ResumeLayout(False)
        Me.panel_rad.ResumeLayout(False)
        Me.panel_narudzbe_item_stavka.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
