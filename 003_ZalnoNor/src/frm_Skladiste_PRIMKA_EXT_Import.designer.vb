Partial Class frm_Skladiste_PRIMKA_EXT_Import
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_PRIMKA_EXT_Import))
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("Band 0", -1)
        Dim UltraGridColumn1 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_si_sifra")
        Dim UltraGridColumn2 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_si_barcode")
        Dim UltraGridColumn3 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_si_naziv")
        Dim UltraGridColumn4 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_si_jmj")
        Dim UltraGridColumn5 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_si_cijena_vpc")
        Dim UltraGridColumn6 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_si_pov_nak")
        Dim UltraGridColumn7 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_kolicina")
        Dim UltraGridColumn8 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_rabat_postotak")
        Dim UltraGridColumn9 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_porez_postotak")
        Dim UltraGridColumn10 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_uk_VPC")
        Dim UltraGridColumn11 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_uk_PDV")
        Dim UltraGridColumn12 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_uk_POV_NAK")
        Dim UltraGridColumn13 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_uk_MPC")
        Dim UltraGridColumn14 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sxt_sifra")
        Dim UltraGridColumn15 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sxt_barcode_ean")
        Dim UltraGridColumn16 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sxt_naziv")
        Dim UltraGridColumn17 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sxt_jmj")
        Dim UltraGridColumn18 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sxt_jmj_paket_kol")
        Dim UltraGridColumn19 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("si_ime")
        Dim UltraGridColumn20 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("si_jmj")
        Dim UltraGridColumn21 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("si_sifra")
        Dim UltraGridColumn22 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("sysk_name")
        Dim UltraGridColumn23 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("gs_name")
        Dim UltraGridColumn24 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("pes_add_STATUS")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.lbl_stat_15 = New System.Windows.Forms.Label()
        Me.lbl_note_4 = New System.Windows.Forms.Label()
        Me.lbl_stat_14 = New System.Windows.Forms.Label()
        Me.lbl_note_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_13 = New System.Windows.Forms.Label()
        Me.lbl_note_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_12 = New System.Windows.Forms.Label()
        Me.lbl_note_1 = New System.Windows.Forms.Label()
        Me.lbl_stat_11 = New System.Windows.Forms.Label()
        Me.lbl_datum_isporuke = New System.Windows.Forms.Label()
        Me.lbl_stat_10 = New System.Windows.Forms.Label()
        Me.lbl_datum_knjizenja = New System.Windows.Forms.Label()
        Me.lbl_stat_9 = New System.Windows.Forms.Label()
        Me.lbl_datum_dospijeca = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_datum = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.lbl_Source = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_broj = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.lbl_dob_iban = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_dob_oib = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_dob_mjesto = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_dob_adresa = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_dob_naziv = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lbl_stat_23 = New System.Windows.Forms.Label()
        Me.lbl_Ukupno_MPC = New System.Windows.Forms.Label()
        Me.lbl_stat_21 = New System.Windows.Forms.Label()
        Me.lbl_Ukupno_POV_NAK = New System.Windows.Forms.Label()
        Me.lbl_stat_22 = New System.Windows.Forms.Label()
        Me.lbl_Ukupno_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat_20 = New System.Windows.Forms.Label()
        Me.lbl_Ukupno_VPC = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Uvoz_BluePOS = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Povezi = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.PanelMain = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lbl_stat_24 = New System.Windows.Forms.Label()
        Me.lbl_count_mapirani = New System.Windows.Forms.Label()
        Me.lbl_stat_25 = New System.Windows.Forms.Label()
        Me.lbl_count_nemapirani = New System.Windows.Forms.Label()
        Me.lbl_dob_povezano = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.PanelMain.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_stat_15
        '
        Me.lbl_stat_15.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_15.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_15.Location = New System.Drawing.Point(686, 162)
        Me.lbl_stat_15.Name = "lbl_stat_15"
        Me.lbl_stat_15.Size = New System.Drawing.Size(86, 26)
        Me.lbl_stat_15.TabIndex = 73
        Me.lbl_stat_15.Text = "x Zabiljeska 4:"
        Me.lbl_stat_15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note_4
        '
        Me.lbl_note_4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_note_4.AutoEllipsis = True
        Me.lbl_note_4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note_4.ForeColor = System.Drawing.Color.White
        Me.lbl_note_4.Location = New System.Drawing.Point(773, 162)
        Me.lbl_note_4.Name = "lbl_note_4"
        Me.lbl_note_4.Size = New System.Drawing.Size(221, 26)
        Me.lbl_note_4.TabIndex = 74
        Me.lbl_note_4.Text = "x Text goes here"
        Me.lbl_note_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_14
        '
        Me.lbl_stat_14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_14.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_14.Location = New System.Drawing.Point(686, 135)
        Me.lbl_stat_14.Name = "lbl_stat_14"
        Me.lbl_stat_14.Size = New System.Drawing.Size(86, 26)
        Me.lbl_stat_14.TabIndex = 71
        Me.lbl_stat_14.Text = "x Zabiljeska 3:"
        Me.lbl_stat_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note_3
        '
        Me.lbl_note_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_note_3.AutoEllipsis = True
        Me.lbl_note_3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note_3.ForeColor = System.Drawing.Color.White
        Me.lbl_note_3.Location = New System.Drawing.Point(773, 135)
        Me.lbl_note_3.Name = "lbl_note_3"
        Me.lbl_note_3.Size = New System.Drawing.Size(221, 26)
        Me.lbl_note_3.TabIndex = 72
        Me.lbl_note_3.Text = "x Text goes here"
        Me.lbl_note_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_13
        '
        Me.lbl_stat_13.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_13.Location = New System.Drawing.Point(686, 108)
        Me.lbl_stat_13.Name = "lbl_stat_13"
        Me.lbl_stat_13.Size = New System.Drawing.Size(86, 26)
        Me.lbl_stat_13.TabIndex = 69
        Me.lbl_stat_13.Text = "x Zabiljeska 2:"
        Me.lbl_stat_13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note_2
        '
        Me.lbl_note_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_note_2.AutoEllipsis = True
        Me.lbl_note_2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note_2.ForeColor = System.Drawing.Color.White
        Me.lbl_note_2.Location = New System.Drawing.Point(773, 108)
        Me.lbl_note_2.Name = "lbl_note_2"
        Me.lbl_note_2.Size = New System.Drawing.Size(221, 26)
        Me.lbl_note_2.TabIndex = 70
        Me.lbl_note_2.Text = "x Text goes here"
        Me.lbl_note_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_12
        '
        Me.lbl_stat_12.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_12.Location = New System.Drawing.Point(686, 81)
        Me.lbl_stat_12.Name = "lbl_stat_12"
        Me.lbl_stat_12.Size = New System.Drawing.Size(86, 26)
        Me.lbl_stat_12.TabIndex = 67
        Me.lbl_stat_12.Text = "x Zabiljeska 1:"
        Me.lbl_stat_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_note_1
        '
        Me.lbl_note_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_note_1.AutoEllipsis = True
        Me.lbl_note_1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_note_1.ForeColor = System.Drawing.Color.White
        Me.lbl_note_1.Location = New System.Drawing.Point(773, 81)
        Me.lbl_note_1.Name = "lbl_note_1"
        Me.lbl_note_1.Size = New System.Drawing.Size(221, 26)
        Me.lbl_note_1.TabIndex = 68
        Me.lbl_note_1.Text = "x Text goes here"
        Me.lbl_note_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_11
        '
        Me.lbl_stat_11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_11.Location = New System.Drawing.Point(8, 162)
        Me.lbl_stat_11.Name = "lbl_stat_11"
        Me.lbl_stat_11.Size = New System.Drawing.Size(122, 26)
        Me.lbl_stat_11.TabIndex = 65
        Me.lbl_stat_11.Text = "x Datum isporuke:"
        Me.lbl_stat_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datum_isporuke
        '
        Me.lbl_datum_isporuke.AutoEllipsis = True
        Me.lbl_datum_isporuke.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum_isporuke.ForeColor = System.Drawing.Color.White
        Me.lbl_datum_isporuke.Location = New System.Drawing.Point(131, 162)
        Me.lbl_datum_isporuke.Name = "lbl_datum_isporuke"
        Me.lbl_datum_isporuke.Size = New System.Drawing.Size(186, 26)
        Me.lbl_datum_isporuke.TabIndex = 66
        Me.lbl_datum_isporuke.Text = "x Text goes here"
        Me.lbl_datum_isporuke.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_10
        '
        Me.lbl_stat_10.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_10.Location = New System.Drawing.Point(8, 135)
        Me.lbl_stat_10.Name = "lbl_stat_10"
        Me.lbl_stat_10.Size = New System.Drawing.Size(122, 26)
        Me.lbl_stat_10.TabIndex = 63
        Me.lbl_stat_10.Text = "x Datum knjizenja:"
        Me.lbl_stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datum_knjizenja
        '
        Me.lbl_datum_knjizenja.AutoEllipsis = True
        Me.lbl_datum_knjizenja.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum_knjizenja.ForeColor = System.Drawing.Color.White
        Me.lbl_datum_knjizenja.Location = New System.Drawing.Point(131, 135)
        Me.lbl_datum_knjizenja.Name = "lbl_datum_knjizenja"
        Me.lbl_datum_knjizenja.Size = New System.Drawing.Size(186, 26)
        Me.lbl_datum_knjizenja.TabIndex = 64
        Me.lbl_datum_knjizenja.Text = "x Text goes here"
        Me.lbl_datum_knjizenja.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_9
        '
        Me.lbl_stat_9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9.Location = New System.Drawing.Point(8, 108)
        Me.lbl_stat_9.Name = "lbl_stat_9"
        Me.lbl_stat_9.Size = New System.Drawing.Size(122, 26)
        Me.lbl_stat_9.TabIndex = 61
        Me.lbl_stat_9.Text = "x Datum dospijeca:"
        Me.lbl_stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datum_dospijeca
        '
        Me.lbl_datum_dospijeca.AutoEllipsis = True
        Me.lbl_datum_dospijeca.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum_dospijeca.ForeColor = System.Drawing.Color.White
        Me.lbl_datum_dospijeca.Location = New System.Drawing.Point(131, 108)
        Me.lbl_datum_dospijeca.Name = "lbl_datum_dospijeca"
        Me.lbl_datum_dospijeca.Size = New System.Drawing.Size(186, 26)
        Me.lbl_datum_dospijeca.TabIndex = 62
        Me.lbl_datum_dospijeca.Text = "x Text goes here"
        Me.lbl_datum_dospijeca.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(8, 81)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(122, 26)
        Me.lbl_stat_8.TabIndex = 59
        Me.lbl_stat_8.Text = "x Datum:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_datum
        '
        Me.lbl_datum.AutoEllipsis = True
        Me.lbl_datum.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_datum.ForeColor = System.Drawing.Color.White
        Me.lbl_datum.Location = New System.Drawing.Point(131, 81)
        Me.lbl_datum.Name = "lbl_datum"
        Me.lbl_datum.Size = New System.Drawing.Size(186, 26)
        Me.lbl_datum.TabIndex = 60
        Me.lbl_datum.Text = "x Text goes here"
        Me.lbl_datum.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(686, 50)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(86, 30)
        Me.lbl_stat_7.TabIndex = 57
        Me.lbl_stat_7.Text = "x Izvor:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Source
        '
        Me.lbl_Source.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Source.AutoEllipsis = True
        Me.lbl_Source.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Source.ForeColor = System.Drawing.Color.White
        Me.lbl_Source.Location = New System.Drawing.Point(773, 50)
        Me.lbl_Source.Name = "lbl_Source"
        Me.lbl_Source.Size = New System.Drawing.Size(221, 30)
        Me.lbl_Source.TabIndex = 58
        Me.lbl_Source.Text = "x Text goes here"
        Me.lbl_Source.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(8, 50)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(54, 30)
        Me.lbl_stat_1.TabIndex = 55
        Me.lbl_stat_1.Text = "x Broj:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_broj
        '
        Me.lbl_broj.AutoEllipsis = True
        Me.lbl_broj.ForeColor = System.Drawing.Color.White
        Me.lbl_broj.Location = New System.Drawing.Point(63, 50)
        Me.lbl_broj.Name = "lbl_broj"
        Me.lbl_broj.Size = New System.Drawing.Size(254, 30)
        Me.lbl_broj.TabIndex = 56
        Me.lbl_broj.Text = "x Text goes here"
        Me.lbl_broj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(318, 168)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(122, 20)
        Me.lbl_stat_6.TabIndex = 53
        Me.lbl_stat_6.Text = "x Dobavljač IBAN:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_iban
        '
        Me.lbl_dob_iban.AutoEllipsis = True
        Me.lbl_dob_iban.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_iban.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_iban.Location = New System.Drawing.Point(441, 168)
        Me.lbl_dob_iban.Name = "lbl_dob_iban"
        Me.lbl_dob_iban.Size = New System.Drawing.Size(244, 20)
        Me.lbl_dob_iban.TabIndex = 54
        Me.lbl_dob_iban.Text = "x Text goes here"
        Me.lbl_dob_iban.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(318, 147)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(122, 20)
        Me.lbl_stat_5.TabIndex = 51
        Me.lbl_stat_5.Text = "x Dobavljač OIB:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_oib
        '
        Me.lbl_dob_oib.AutoEllipsis = True
        Me.lbl_dob_oib.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_oib.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_oib.Location = New System.Drawing.Point(441, 147)
        Me.lbl_dob_oib.Name = "lbl_dob_oib"
        Me.lbl_dob_oib.Size = New System.Drawing.Size(244, 20)
        Me.lbl_dob_oib.TabIndex = 52
        Me.lbl_dob_oib.Text = "x Text goes here"
        Me.lbl_dob_oib.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(318, 126)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(122, 20)
        Me.lbl_stat_4.TabIndex = 49
        Me.lbl_stat_4.Text = "x Dobavljač mjesto:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_mjesto
        '
        Me.lbl_dob_mjesto.AutoEllipsis = True
        Me.lbl_dob_mjesto.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_mjesto.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_mjesto.Location = New System.Drawing.Point(441, 126)
        Me.lbl_dob_mjesto.Name = "lbl_dob_mjesto"
        Me.lbl_dob_mjesto.Size = New System.Drawing.Size(244, 20)
        Me.lbl_dob_mjesto.TabIndex = 50
        Me.lbl_dob_mjesto.Text = "x Text goes here"
        Me.lbl_dob_mjesto.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(318, 105)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(122, 20)
        Me.lbl_stat_3.TabIndex = 47
        Me.lbl_stat_3.Text = "x Dobavljač adresa:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_adresa
        '
        Me.lbl_dob_adresa.AutoEllipsis = True
        Me.lbl_dob_adresa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_adresa.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_adresa.Location = New System.Drawing.Point(441, 105)
        Me.lbl_dob_adresa.Name = "lbl_dob_adresa"
        Me.lbl_dob_adresa.Size = New System.Drawing.Size(244, 20)
        Me.lbl_dob_adresa.TabIndex = 48
        Me.lbl_dob_adresa.Text = "x Text goes here"
        Me.lbl_dob_adresa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(318, 67)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(122, 20)
        Me.lbl_stat_2.TabIndex = 45
        Me.lbl_stat_2.Text = "x Dobavljač naziv:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_naziv
        '
        Me.lbl_dob_naziv.AutoEllipsis = True
        Me.lbl_dob_naziv.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_naziv.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_naziv.Location = New System.Drawing.Point(441, 67)
        Me.lbl_dob_naziv.Name = "lbl_dob_naziv"
        Me.lbl_dob_naziv.Size = New System.Drawing.Size(244, 20)
        Me.lbl_dob_naziv.TabIndex = 46
        Me.lbl_dob_naziv.Text = "x Text goes here"
        Me.lbl_dob_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_headline
        '
        Me.lbl_headline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_headline.Location = New System.Drawing.Point(7, 2)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(987, 47)
        Me.lbl_headline.TabIndex = 43
        Me.lbl_headline.Text = "x DETALJI EKSTERNE PRIMKE"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl_stat_23
        '
        Me.lbl_stat_23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_23.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_23.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_23.Location = New System.Drawing.Point(725, 578)
        Me.lbl_stat_23.Name = "lbl_stat_23"
        Me.lbl_stat_23.Size = New System.Drawing.Size(169, 20)
        Me.lbl_stat_23.TabIndex = 81
        Me.lbl_stat_23.Text = "x Ukupno MPC:"
        Me.lbl_stat_23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Ukupno_MPC
        '
        Me.lbl_Ukupno_MPC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Ukupno_MPC.AutoEllipsis = True
        Me.lbl_Ukupno_MPC.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Ukupno_MPC.ForeColor = System.Drawing.Color.White
        Me.lbl_Ukupno_MPC.Location = New System.Drawing.Point(725, 599)
        Me.lbl_Ukupno_MPC.Name = "lbl_Ukupno_MPC"
        Me.lbl_Ukupno_MPC.Size = New System.Drawing.Size(169, 31)
        Me.lbl_Ukupno_MPC.TabIndex = 82
        Me.lbl_Ukupno_MPC.Text = "x1.123.456,78"
        Me.lbl_Ukupno_MPC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_21
        '
        Me.lbl_stat_21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_21.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_21.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_21.Location = New System.Drawing.Point(475, 578)
        Me.lbl_stat_21.Name = "lbl_stat_21"
        Me.lbl_stat_21.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat_21.TabIndex = 79
        Me.lbl_stat_21.Text = "x Ukupno POV.NAK:"
        Me.lbl_stat_21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Ukupno_POV_NAK
        '
        Me.lbl_Ukupno_POV_NAK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Ukupno_POV_NAK.AutoEllipsis = True
        Me.lbl_Ukupno_POV_NAK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Ukupno_POV_NAK.ForeColor = System.Drawing.Color.White
        Me.lbl_Ukupno_POV_NAK.Location = New System.Drawing.Point(475, 599)
        Me.lbl_Ukupno_POV_NAK.Name = "lbl_Ukupno_POV_NAK"
        Me.lbl_Ukupno_POV_NAK.Size = New System.Drawing.Size(124, 31)
        Me.lbl_Ukupno_POV_NAK.TabIndex = 80
        Me.lbl_Ukupno_POV_NAK.Text = "x1.123.456,78"
        Me.lbl_Ukupno_POV_NAK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_22
        '
        Me.lbl_stat_22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_22.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_22.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_22.Location = New System.Drawing.Point(600, 578)
        Me.lbl_stat_22.Name = "lbl_stat_22"
        Me.lbl_stat_22.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat_22.TabIndex = 77
        Me.lbl_stat_22.Text = "x Ukupno PDV:"
        Me.lbl_stat_22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Ukupno_PDV
        '
        Me.lbl_Ukupno_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Ukupno_PDV.AutoEllipsis = True
        Me.lbl_Ukupno_PDV.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Ukupno_PDV.ForeColor = System.Drawing.Color.White
        Me.lbl_Ukupno_PDV.Location = New System.Drawing.Point(600, 599)
        Me.lbl_Ukupno_PDV.Name = "lbl_Ukupno_PDV"
        Me.lbl_Ukupno_PDV.Size = New System.Drawing.Size(124, 31)
        Me.lbl_Ukupno_PDV.TabIndex = 78
        Me.lbl_Ukupno_PDV.Text = "x1.123.456,78"
        Me.lbl_Ukupno_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_20
        '
        Me.lbl_stat_20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_20.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_20.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_20.Location = New System.Drawing.Point(350, 578)
        Me.lbl_stat_20.Name = "lbl_stat_20"
        Me.lbl_stat_20.Size = New System.Drawing.Size(124, 20)
        Me.lbl_stat_20.TabIndex = 75
        Me.lbl_stat_20.Text = "x Ukupno VPC:"
        Me.lbl_stat_20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Ukupno_VPC
        '
        Me.lbl_Ukupno_VPC.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Ukupno_VPC.AutoEllipsis = True
        Me.lbl_Ukupno_VPC.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Ukupno_VPC.ForeColor = System.Drawing.Color.White
        Me.lbl_Ukupno_VPC.Location = New System.Drawing.Point(350, 599)
        Me.lbl_Ukupno_VPC.Name = "lbl_Ukupno_VPC"
        Me.lbl_Ukupno_VPC.Size = New System.Drawing.Size(124, 31)
        Me.lbl_Ukupno_VPC.TabIndex = 76
        Me.lbl_Ukupno_VPC.Text = "x1.123.456,78"
        Me.lbl_Ukupno_VPC.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Uvoz_BluePOS)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Povezi)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(8, 636)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(982, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 88
        '
        'UltraButton_Uvoz_BluePOS
        '
        Me.UltraButton_Uvoz_BluePOS.AcceptsFocus = False
        Me.UltraButton_Uvoz_BluePOS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Uvoz_BluePOS.Appearance = Appearance1
        Me.UltraButton_Uvoz_BluePOS.Location = New System.Drawing.Point(552, 4)
        Me.UltraButton_Uvoz_BluePOS.Name = "UltraButton_Uvoz_BluePOS"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Uvoz_BluePOS.PressedAppearance = Appearance2
        Me.UltraButton_Uvoz_BluePOS.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Uvoz_BluePOS.TabIndex = 5
        Me.UltraButton_Uvoz_BluePOS.Text = "x Uvoz u Blue pos"
        Me.UltraButton_Uvoz_BluePOS.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Povezi
        '
        Me.UltraButton_Povezi.AcceptsFocus = False
        Me.UltraButton_Povezi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Povezi.Appearance = Appearance3
        Me.UltraButton_Povezi.Location = New System.Drawing.Point(334, 4)
        Me.UltraButton_Povezi.Name = "UltraButton_Povezi"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Povezi.PressedAppearance = Appearance4
        Me.UltraButton_Povezi.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Povezi.TabIndex = 4
        Me.UltraButton_Povezi.Text = "x Povezi"
        Me.UltraButton_Povezi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.Image = CType(resources.GetObject("Appearance24.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance5
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(770, 4)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance6
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(210, 72)
        Me.UltraButton_Cancel.TabIndex = 3
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(3, 692)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(996, 26)
        Me.lab_F_options.TabIndex = 89
        Me.lab_F_options.Text = "xxx F2 - Redoslijed    F7 - Ispis    F8 - Briši narudžbu    F12 - Briši s" & _
            "ve narudžbe    ENTER - Detalji narudžbe    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelMain
        '
        Me.PanelMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelMain.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelMain.Controls.Add(Me.UltraGrid_Main)
        Me.PanelMain.Location = New System.Drawing.Point(0, 191)
        Me.PanelMain.Name = "PanelMain"
        Me.PanelMain.Size = New System.Drawing.Size(999, 383)
        Me.PanelMain.TabIndex = 90
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(918, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(80, 380)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance15
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance8
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(70, 69)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance10
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(3, 78)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance16
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(70, 69)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance9
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(3, 228)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance11
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(70, 69)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.Image = CType(resources.GetObject("Appearance22.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance12
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 153)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance14
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(70, 69)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance13
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        UltraGridColumn1.Header.VisiblePosition = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn1.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn1.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(69, 0)
        UltraGridColumn1.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn1.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn1.Width = 21
        UltraGridColumn2.Header.VisiblePosition = 1
        UltraGridColumn2.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn2.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn2.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(74, 0)
        UltraGridColumn2.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn2.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn2.Width = 39
        UltraGridColumn3.Header.VisiblePosition = 2
        UltraGridColumn3.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn3.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn3.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(199, 0)
        UltraGridColumn3.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn3.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn3.Width = 37
        UltraGridColumn4.Header.VisiblePosition = 3
        UltraGridColumn4.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn4.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn4.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(37, 0)
        UltraGridColumn4.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn4.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn4.Width = 37
        UltraGridColumn5.Header.VisiblePosition = 4
        UltraGridColumn5.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn5.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn5.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(48, 0)
        UltraGridColumn5.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn5.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn5.Width = 45
        UltraGridColumn6.Header.VisiblePosition = 5
        UltraGridColumn6.RowLayoutColumnInfo.OriginX = 9
        UltraGridColumn6.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn6.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn6.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn6.Width = 40
        UltraGridColumn7.Header.VisiblePosition = 6
        UltraGridColumn7.RowLayoutColumnInfo.OriginX = 11
        UltraGridColumn7.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn7.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(41, 0)
        UltraGridColumn7.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn7.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn7.Width = 32
        UltraGridColumn8.Header.VisiblePosition = 7
        UltraGridColumn8.RowLayoutColumnInfo.OriginX = 13
        UltraGridColumn8.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn8.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(36, 0)
        UltraGridColumn8.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn8.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn8.Width = 48
        UltraGridColumn9.Header.VisiblePosition = 8
        UltraGridColumn9.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn9.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn9.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(62, 0)
        UltraGridColumn9.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn9.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn9.Width = 49
        UltraGridColumn10.Header.VisiblePosition = 9
        UltraGridColumn10.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn10.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn10.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(76, 0)
        UltraGridColumn10.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn10.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn10.Width = 32
        UltraGridColumn11.Header.VisiblePosition = 10
        UltraGridColumn11.RowLayoutColumnInfo.OriginX = 20
        UltraGridColumn11.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn11.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(55, 0)
        UltraGridColumn11.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn11.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn11.Width = 33
        UltraGridColumn12.Header.VisiblePosition = 11
        UltraGridColumn12.RowLayoutColumnInfo.OriginX = 24
        UltraGridColumn12.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn12.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(54, 0)
        UltraGridColumn12.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn12.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn12.Width = 44
        UltraGridColumn13.Header.VisiblePosition = 12
        UltraGridColumn13.RowLayoutColumnInfo.OriginX = 25
        UltraGridColumn13.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn13.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(76, 0)
        UltraGridColumn13.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 21)
        UltraGridColumn13.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn13.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn13.Width = 33
        UltraGridColumn14.Header.VisiblePosition = 13
        UltraGridColumn14.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn14.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn14.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(69, 0)
        UltraGridColumn14.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn14.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn14.Width = 37
        UltraGridColumn15.Header.VisiblePosition = 14
        UltraGridColumn15.RowLayoutColumnInfo.OriginX = 3
        UltraGridColumn15.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn15.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(74, 0)
        UltraGridColumn15.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn15.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn15.Width = 42
        UltraGridColumn16.Header.VisiblePosition = 15
        UltraGridColumn16.RowLayoutColumnInfo.OriginX = 5
        UltraGridColumn16.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn16.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(199, 0)
        UltraGridColumn16.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn16.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn16.Width = 37
        UltraGridColumn17.Header.VisiblePosition = 16
        UltraGridColumn17.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn17.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn17.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(37, 0)
        UltraGridColumn17.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn17.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn17.Width = 37
        UltraGridColumn18.Header.VisiblePosition = 17
        UltraGridColumn18.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn18.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn18.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(48, 0)
        UltraGridColumn18.RowLayoutColumnInfo.SpanX = 1
        UltraGridColumn18.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn18.Width = 46
        UltraGridColumn19.Header.VisiblePosition = 18
        UltraGridColumn19.RowLayoutColumnInfo.OriginX = 9
        UltraGridColumn19.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn19.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(186, 0)
        UltraGridColumn19.RowLayoutColumnInfo.SpanX = 7
        UltraGridColumn19.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn19.Width = 37
        UltraGridColumn20.Header.VisiblePosition = 19
        UltraGridColumn20.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn20.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn20.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn20.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn20.Width = 37
        UltraGridColumn21.Header.VisiblePosition = 20
        UltraGridColumn21.RowLayoutColumnInfo.OriginX = 18
        UltraGridColumn21.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn21.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(37, 0)
        UltraGridColumn21.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn21.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn21.Width = 37
        UltraGridColumn22.Header.VisiblePosition = 21
        UltraGridColumn22.RowLayoutColumnInfo.OriginX = 22
        UltraGridColumn22.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn22.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(109, 0)
        UltraGridColumn22.RowLayoutColumnInfo.SpanX = 3
        UltraGridColumn22.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn22.Width = 37
        UltraGridColumn23.Header.VisiblePosition = 22
        UltraGridColumn23.Hidden = True
        UltraGridColumn23.Width = 37
        UltraGridColumn24.Header.VisiblePosition = 23
        UltraGridColumn24.RowLayoutColumnInfo.OriginX = 25
        UltraGridColumn24.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn24.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(76, 0)
        UltraGridColumn24.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn24.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand1.Columns.AddRange(New Object() {UltraGridColumn1, UltraGridColumn2, UltraGridColumn3, UltraGridColumn4, UltraGridColumn5, UltraGridColumn6, UltraGridColumn7, UltraGridColumn8, UltraGridColumn9, UltraGridColumn10, UltraGridColumn11, UltraGridColumn12, UltraGridColumn13, UltraGridColumn14, UltraGridColumn15, UltraGridColumn16, UltraGridColumn17, UltraGridColumn18, UltraGridColumn19, UltraGridColumn20, UltraGridColumn21, UltraGridColumn22, UltraGridColumn23, UltraGridColumn24})
        UltraGridBand1.RowLayoutStyle = Infragistics.Win.UltraWinGrid.RowLayoutStyle.ColumnLayout
        Me.UltraGrid_Main.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance17
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance19
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.RowConnectorColor = System.Drawing.Color.Black
        Appearance21.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance21
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(914, 380)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_stat_24
        '
        Me.lbl_stat_24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_24.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_24.Location = New System.Drawing.Point(11, 577)
        Me.lbl_stat_24.Name = "lbl_stat_24"
        Me.lbl_stat_24.Size = New System.Drawing.Size(158, 26)
        Me.lbl_stat_24.TabIndex = 91
        Me.lbl_stat_24.Text = "x Broj povezanih sirovina:"
        Me.lbl_stat_24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_mapirani
        '
        Me.lbl_count_mapirani.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_mapirani.AutoEllipsis = True
        Me.lbl_count_mapirani.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_mapirani.ForeColor = System.Drawing.Color.White
        Me.lbl_count_mapirani.Location = New System.Drawing.Point(170, 577)
        Me.lbl_count_mapirani.Name = "lbl_count_mapirani"
        Me.lbl_count_mapirani.Size = New System.Drawing.Size(74, 26)
        Me.lbl_count_mapirani.TabIndex = 92
        Me.lbl_count_mapirani.Text = "x 1234"
        Me.lbl_count_mapirani.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_25
        '
        Me.lbl_stat_25.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_25.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_25.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_25.Location = New System.Drawing.Point(11, 604)
        Me.lbl_stat_25.Name = "lbl_stat_25"
        Me.lbl_stat_25.Size = New System.Drawing.Size(158, 26)
        Me.lbl_stat_25.TabIndex = 93
        Me.lbl_stat_25.Text = "x Broj nepovezanih sirovina:"
        Me.lbl_stat_25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_count_nemapirani
        '
        Me.lbl_count_nemapirani.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_count_nemapirani.AutoEllipsis = True
        Me.lbl_count_nemapirani.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_count_nemapirani.ForeColor = System.Drawing.Color.White
        Me.lbl_count_nemapirani.Location = New System.Drawing.Point(170, 604)
        Me.lbl_count_nemapirani.Name = "lbl_count_nemapirani"
        Me.lbl_count_nemapirani.Size = New System.Drawing.Size(74, 26)
        Me.lbl_count_nemapirani.TabIndex = 94
        Me.lbl_count_nemapirani.Text = "x 1234"
        Me.lbl_count_nemapirani.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_dob_povezano
        '
        Me.lbl_dob_povezano.AutoEllipsis = True
        Me.lbl_dob_povezano.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_dob_povezano.ForeColor = System.Drawing.Color.White
        Me.lbl_dob_povezano.Location = New System.Drawing.Point(441, 88)
        Me.lbl_dob_povezano.Name = "lbl_dob_povezano"
        Me.lbl_dob_povezano.Size = New System.Drawing.Size(244, 16)
        Me.lbl_dob_povezano.TabIndex = 95
        Me.lbl_dob_povezano.Text = "x POVEZANO"
        Me.lbl_dob_povezano.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_Skladiste_PRIMKA_EXT_Import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_dob_povezano)
        Me.Controls.Add(Me.lbl_stat_25)
        Me.Controls.Add(Me.lbl_count_nemapirani)
        Me.Controls.Add(Me.lbl_stat_24)
        Me.Controls.Add(Me.lbl_count_mapirani)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_stat_23)
        Me.Controls.Add(Me.lbl_stat_21)
        Me.Controls.Add(Me.lbl_Ukupno_POV_NAK)
        Me.Controls.Add(Me.lbl_stat_22)
        Me.Controls.Add(Me.lbl_Ukupno_PDV)
        Me.Controls.Add(Me.lbl_stat_20)
        Me.Controls.Add(Me.lbl_Ukupno_VPC)
        Me.Controls.Add(Me.lbl_stat_15)
        Me.Controls.Add(Me.lbl_note_4)
        Me.Controls.Add(Me.lbl_stat_14)
        Me.Controls.Add(Me.lbl_note_3)
        Me.Controls.Add(Me.lbl_stat_13)
        Me.Controls.Add(Me.lbl_note_2)
        Me.Controls.Add(Me.lbl_stat_12)
        Me.Controls.Add(Me.lbl_note_1)
        Me.Controls.Add(Me.lbl_stat_11)
        Me.Controls.Add(Me.lbl_datum_isporuke)
        Me.Controls.Add(Me.lbl_stat_10)
        Me.Controls.Add(Me.lbl_datum_knjizenja)
        Me.Controls.Add(Me.lbl_stat_9)
        Me.Controls.Add(Me.lbl_datum_dospijeca)
        Me.Controls.Add(Me.lbl_stat_8)
        Me.Controls.Add(Me.lbl_datum)
        Me.Controls.Add(Me.lbl_stat_7)
        Me.Controls.Add(Me.lbl_Source)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_broj)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Controls.Add(Me.lbl_dob_iban)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_dob_oib)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_dob_mjesto)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_dob_adresa)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_dob_naziv)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.PanelMain)
        Me.Controls.Add(Me.lbl_Ukupno_MPC)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_PRIMKA_EXT_Import"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_PRIMKA_EXT_Import"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.PanelMain.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
