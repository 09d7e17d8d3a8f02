<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skladiste_Servis_AUTO_IZMJENA_NORMATIVA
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
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_Servis_AUTO_IZMJENA_NORMATIVA))
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.panel_left = New System.Windows.Forms.Panel()
        Me.lbl_stat_fin_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_kol_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_fin_1 = New System.Windows.Forms.Label()
        Me.lbl_stat_ukupan_utrosak = New System.Windows.Forms.Label()
        Me.lbl_stat_kol_1 = New System.Windows.Forms.Label()
        Me.lbl_stat_ukupna_nabava = New System.Windows.Forms.Label()
        Me.lbl_stat_ukupno_po_dokumentima = New System.Windows.Forms.Label()
        Me.lbl_inventure_fin = New System.Windows.Forms.Label()
        Me.lbl_racuni_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_inventure_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_primke_kol = New System.Windows.Forms.Label()
        Me.lbl_inventure_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_racuni_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_inventure_kol = New System.Windows.Forms.Label()
        Me.lbl_primke_kol = New System.Windows.Forms.Label()
        Me.lbl_racuni_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_primke_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_racuni_kol = New System.Windows.Forms.Label()
        Me.lbl_ukupna_nabava_kol = New System.Windows.Forms.Label()
        Me.lbl_primke_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_izdatnice_kol = New System.Windows.Forms.Label()
        Me.lbl_izdatnice_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_izdatnice_fin = New System.Windows.Forms.Label()
        Me.lbl_ukupan_utrosak_fin = New System.Windows.Forms.Label()
        Me.lbl_izdatnice_fin = New System.Windows.Forms.Label()
        Me.lbl_ukupna_nabava_fin = New System.Windows.Forms.Label()
        Me.lbl_otpisi_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_otpisi_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_otpisi_fin = New System.Windows.Forms.Label()
        Me.lbl_ukupan_utrosak_kol = New System.Windows.Forms.Label()
        Me.lbl_otpisi_kol = New System.Windows.Forms.Label()
        Me.lbl_stanje_skladista = New System.Windows.Forms.Label()
        Me.lbl_stat_01 = New System.Windows.Forms.Label()
        Me.lbl_calc_utrosak_po_racunima = New System.Windows.Forms.Label()
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA = New Infragistics.Win.Misc.UltraButton()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_sirovina = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.panel_list = New System.Windows.Forms.Panel()
        Me.lbl_stat_04 = New System.Windows.Forms.Label()
        Me.lbl_stat_03 = New System.Windows.Forms.Label()
        Me.lbl_calc_stanje_skladista = New System.Windows.Forms.Label()
        Me.lbl_stat_02 = New System.Windows.Forms.Label()
        Me.lbl_max_stanje_skladista = New System.Windows.Forms.Label()
        Me.lbl_nadnevak = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.panel_left.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_list.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_left
        '
        Me.panel_left.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panel_left.Controls.Add(Me.lbl_stat_fin_2)
        Me.panel_left.Controls.Add(Me.lbl_stat_kol_2)
        Me.panel_left.Controls.Add(Me.lbl_stat_fin_1)
        Me.panel_left.Controls.Add(Me.lbl_stat_ukupan_utrosak)
        Me.panel_left.Controls.Add(Me.lbl_stat_kol_1)
        Me.panel_left.Controls.Add(Me.lbl_stat_ukupna_nabava)
        Me.panel_left.Controls.Add(Me.lbl_stat_ukupno_po_dokumentima)
        Me.panel_left.Controls.Add(Me.lbl_inventure_fin)
        Me.panel_left.Controls.Add(Me.lbl_racuni_fin)
        Me.panel_left.Controls.Add(Me.lbl_stat_inventure_fin)
        Me.panel_left.Controls.Add(Me.lbl_stat_primke_kol)
        Me.panel_left.Controls.Add(Me.lbl_inventure_kol)
        Me.panel_left.Controls.Add(Me.lbl_stat_racuni_fin)
        Me.panel_left.Controls.Add(Me.lbl_stat_inventure_kol)
        Me.panel_left.Controls.Add(Me.lbl_primke_kol)
        Me.panel_left.Controls.Add(Me.lbl_racuni_kol)
        Me.panel_left.Controls.Add(Me.lbl_stat_primke_fin)
        Me.panel_left.Controls.Add(Me.lbl_stat_racuni_kol)
        Me.panel_left.Controls.Add(Me.lbl_ukupna_nabava_kol)
        Me.panel_left.Controls.Add(Me.lbl_primke_fin)
        Me.panel_left.Controls.Add(Me.lbl_stat_izdatnice_kol)
        Me.panel_left.Controls.Add(Me.lbl_izdatnice_kol)
        Me.panel_left.Controls.Add(Me.lbl_stat_izdatnice_fin)
        Me.panel_left.Controls.Add(Me.lbl_ukupan_utrosak_fin)
        Me.panel_left.Controls.Add(Me.lbl_izdatnice_fin)
        Me.panel_left.Controls.Add(Me.lbl_ukupna_nabava_fin)
        Me.panel_left.Controls.Add(Me.lbl_otpisi_fin)
        Me.panel_left.Controls.Add(Me.lbl_stat_otpisi_kol)
        Me.panel_left.Controls.Add(Me.lbl_stat_otpisi_fin)
        Me.panel_left.Controls.Add(Me.lbl_ukupan_utrosak_kol)
        Me.panel_left.Controls.Add(Me.lbl_otpisi_kol)
        Me.panel_left.Location = New System.Drawing.Point(2, 136)
        Me.panel_left.Name = "panel_left"
        Me.panel_left.Size = New System.Drawing.Size(180, 407)
        Me.panel_left.TabIndex = 3
        '
        'lbl_stat_fin_2
        '
        Me.lbl_stat_fin_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_fin_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_fin_2.Location = New System.Drawing.Point(3, 128)
        Me.lbl_stat_fin_2.Name = "lbl_stat_fin_2"
        Me.lbl_stat_fin_2.Size = New System.Drawing.Size(36, 26)
        Me.lbl_stat_fin_2.TabIndex = 8
        Me.lbl_stat_fin_2.Text = "xFin:"
        Me.lbl_stat_fin_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_kol_2
        '
        Me.lbl_stat_kol_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_kol_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_kol_2.Location = New System.Drawing.Point(3, 101)
        Me.lbl_stat_kol_2.Name = "lbl_stat_kol_2"
        Me.lbl_stat_kol_2.Size = New System.Drawing.Size(36, 26)
        Me.lbl_stat_kol_2.TabIndex = 6
        Me.lbl_stat_kol_2.Text = "xKol:"
        Me.lbl_stat_kol_2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_fin_1
        '
        Me.lbl_stat_fin_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_fin_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_fin_1.Location = New System.Drawing.Point(3, 51)
        Me.lbl_stat_fin_1.Name = "lbl_stat_fin_1"
        Me.lbl_stat_fin_1.Size = New System.Drawing.Size(36, 26)
        Me.lbl_stat_fin_1.TabIndex = 3
        Me.lbl_stat_fin_1.Text = "xFin:"
        Me.lbl_stat_fin_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_ukupan_utrosak
        '
        Me.lbl_stat_ukupan_utrosak.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_ukupan_utrosak.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_ukupan_utrosak.Location = New System.Drawing.Point(3, 80)
        Me.lbl_stat_ukupan_utrosak.Name = "lbl_stat_ukupan_utrosak"
        Me.lbl_stat_ukupan_utrosak.Size = New System.Drawing.Size(175, 20)
        Me.lbl_stat_ukupan_utrosak.TabIndex = 5
        Me.lbl_stat_ukupan_utrosak.Text = "x UKUPAN UTROSAK"
        Me.lbl_stat_ukupan_utrosak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_kol_1
        '
        Me.lbl_stat_kol_1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_kol_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_kol_1.Location = New System.Drawing.Point(3, 24)
        Me.lbl_stat_kol_1.Name = "lbl_stat_kol_1"
        Me.lbl_stat_kol_1.Size = New System.Drawing.Size(36, 26)
        Me.lbl_stat_kol_1.TabIndex = 1
        Me.lbl_stat_kol_1.Text = "xKol:"
        Me.lbl_stat_kol_1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_ukupna_nabava
        '
        Me.lbl_stat_ukupna_nabava.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_ukupna_nabava.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_ukupna_nabava.Location = New System.Drawing.Point(3, 3)
        Me.lbl_stat_ukupna_nabava.Name = "lbl_stat_ukupna_nabava"
        Me.lbl_stat_ukupna_nabava.Size = New System.Drawing.Size(175, 20)
        Me.lbl_stat_ukupna_nabava.TabIndex = 0
        Me.lbl_stat_ukupna_nabava.Text = "x UKUPNA NABAVA"
        Me.lbl_stat_ukupna_nabava.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_ukupno_po_dokumentima
        '
        Me.lbl_stat_ukupno_po_dokumentima.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_ukupno_po_dokumentima.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_ukupno_po_dokumentima.Location = New System.Drawing.Point(3, 161)
        Me.lbl_stat_ukupno_po_dokumentima.Name = "lbl_stat_ukupno_po_dokumentima"
        Me.lbl_stat_ukupno_po_dokumentima.Size = New System.Drawing.Size(175, 20)
        Me.lbl_stat_ukupno_po_dokumentima.TabIndex = 10
        Me.lbl_stat_ukupno_po_dokumentima.Text = "x UKUPNO PO DOKUMENTIMA"
        Me.lbl_stat_ukupno_po_dokumentima.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_inventure_fin
        '
        Me.lbl_inventure_fin.AutoEllipsis = True
        Me.lbl_inventure_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_inventure_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_inventure_fin.Location = New System.Drawing.Point(82, 359)
        Me.lbl_inventure_fin.Name = "lbl_inventure_fin"
        Me.lbl_inventure_fin.Size = New System.Drawing.Size(96, 22)
        Me.lbl_inventure_fin.TabIndex = 26
        Me.lbl_inventure_fin.Text = "x 234.456,56"
        Me.lbl_inventure_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_racuni_fin
        '
        Me.lbl_racuni_fin.AutoEllipsis = True
        Me.lbl_racuni_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_racuni_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_racuni_fin.Location = New System.Drawing.Point(82, 409)
        Me.lbl_racuni_fin.Name = "lbl_racuni_fin"
        Me.lbl_racuni_fin.Size = New System.Drawing.Size(96, 22)
        Me.lbl_racuni_fin.TabIndex = 30
        Me.lbl_racuni_fin.Text = "x 234.456,56"
        Me.lbl_racuni_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_inventure_fin
        '
        Me.lbl_stat_inventure_fin.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_inventure_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_inventure_fin.Location = New System.Drawing.Point(3, 359)
        Me.lbl_stat_inventure_fin.Name = "lbl_stat_inventure_fin"
        Me.lbl_stat_inventure_fin.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_inventure_fin.TabIndex = 25
        Me.lbl_stat_inventure_fin.Text = "xINVENT. - Fin:"
        Me.lbl_stat_inventure_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_primke_kol
        '
        Me.lbl_stat_primke_kol.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_primke_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_primke_kol.Location = New System.Drawing.Point(3, 186)
        Me.lbl_stat_primke_kol.Name = "lbl_stat_primke_kol"
        Me.lbl_stat_primke_kol.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_primke_kol.TabIndex = 11
        Me.lbl_stat_primke_kol.Text = "xPRIMKE - Kol:"
        Me.lbl_stat_primke_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_inventure_kol
        '
        Me.lbl_inventure_kol.AutoEllipsis = True
        Me.lbl_inventure_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_inventure_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_inventure_kol.Location = New System.Drawing.Point(82, 336)
        Me.lbl_inventure_kol.Name = "lbl_inventure_kol"
        Me.lbl_inventure_kol.Size = New System.Drawing.Size(96, 22)
        Me.lbl_inventure_kol.TabIndex = 24
        Me.lbl_inventure_kol.Text = "x 234.456,56"
        Me.lbl_inventure_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_racuni_fin
        '
        Me.lbl_stat_racuni_fin.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_racuni_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_racuni_fin.Location = New System.Drawing.Point(3, 409)
        Me.lbl_stat_racuni_fin.Name = "lbl_stat_racuni_fin"
        Me.lbl_stat_racuni_fin.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_racuni_fin.TabIndex = 29
        Me.lbl_stat_racuni_fin.Text = "xRACUNI - Fin:"
        Me.lbl_stat_racuni_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_inventure_kol
        '
        Me.lbl_stat_inventure_kol.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_inventure_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_inventure_kol.Location = New System.Drawing.Point(3, 336)
        Me.lbl_stat_inventure_kol.Name = "lbl_stat_inventure_kol"
        Me.lbl_stat_inventure_kol.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_inventure_kol.TabIndex = 23
        Me.lbl_stat_inventure_kol.Text = "xINVENT. - Kol:"
        Me.lbl_stat_inventure_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_primke_kol
        '
        Me.lbl_primke_kol.AutoEllipsis = True
        Me.lbl_primke_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_primke_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_primke_kol.Location = New System.Drawing.Point(82, 186)
        Me.lbl_primke_kol.Name = "lbl_primke_kol"
        Me.lbl_primke_kol.Size = New System.Drawing.Size(96, 22)
        Me.lbl_primke_kol.TabIndex = 12
        Me.lbl_primke_kol.Text = "x 234.456,56"
        Me.lbl_primke_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_racuni_kol
        '
        Me.lbl_racuni_kol.AutoEllipsis = True
        Me.lbl_racuni_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_racuni_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_racuni_kol.Location = New System.Drawing.Point(82, 386)
        Me.lbl_racuni_kol.Name = "lbl_racuni_kol"
        Me.lbl_racuni_kol.Size = New System.Drawing.Size(96, 22)
        Me.lbl_racuni_kol.TabIndex = 28
        Me.lbl_racuni_kol.Text = "x 234.456,56"
        Me.lbl_racuni_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_primke_fin
        '
        Me.lbl_stat_primke_fin.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_primke_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_primke_fin.Location = New System.Drawing.Point(3, 209)
        Me.lbl_stat_primke_fin.Name = "lbl_stat_primke_fin"
        Me.lbl_stat_primke_fin.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_primke_fin.TabIndex = 13
        Me.lbl_stat_primke_fin.Text = "xPRIMKE - Fin:"
        Me.lbl_stat_primke_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_racuni_kol
        '
        Me.lbl_stat_racuni_kol.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_racuni_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_racuni_kol.Location = New System.Drawing.Point(3, 386)
        Me.lbl_stat_racuni_kol.Name = "lbl_stat_racuni_kol"
        Me.lbl_stat_racuni_kol.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_racuni_kol.TabIndex = 27
        Me.lbl_stat_racuni_kol.Text = "xRACUNI - Kol:"
        Me.lbl_stat_racuni_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ukupna_nabava_kol
        '
        Me.lbl_ukupna_nabava_kol.AutoEllipsis = True
        Me.lbl_ukupna_nabava_kol.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupna_nabava_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupna_nabava_kol.Location = New System.Drawing.Point(40, 24)
        Me.lbl_ukupna_nabava_kol.Name = "lbl_ukupna_nabava_kol"
        Me.lbl_ukupna_nabava_kol.Size = New System.Drawing.Size(138, 26)
        Me.lbl_ukupna_nabava_kol.TabIndex = 2
        Me.lbl_ukupna_nabava_kol.Text = "x 234.456,56"
        Me.lbl_ukupna_nabava_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_primke_fin
        '
        Me.lbl_primke_fin.AutoEllipsis = True
        Me.lbl_primke_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_primke_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_primke_fin.Location = New System.Drawing.Point(82, 209)
        Me.lbl_primke_fin.Name = "lbl_primke_fin"
        Me.lbl_primke_fin.Size = New System.Drawing.Size(96, 22)
        Me.lbl_primke_fin.TabIndex = 14
        Me.lbl_primke_fin.Text = "x 234.456,56"
        Me.lbl_primke_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_izdatnice_kol
        '
        Me.lbl_stat_izdatnice_kol.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_izdatnice_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_izdatnice_kol.Location = New System.Drawing.Point(3, 236)
        Me.lbl_stat_izdatnice_kol.Name = "lbl_stat_izdatnice_kol"
        Me.lbl_stat_izdatnice_kol.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_izdatnice_kol.TabIndex = 15
        Me.lbl_stat_izdatnice_kol.Text = "xIZDAT. - Kol:"
        Me.lbl_stat_izdatnice_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_izdatnice_kol
        '
        Me.lbl_izdatnice_kol.AutoEllipsis = True
        Me.lbl_izdatnice_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_izdatnice_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_izdatnice_kol.Location = New System.Drawing.Point(82, 236)
        Me.lbl_izdatnice_kol.Name = "lbl_izdatnice_kol"
        Me.lbl_izdatnice_kol.Size = New System.Drawing.Size(96, 22)
        Me.lbl_izdatnice_kol.TabIndex = 16
        Me.lbl_izdatnice_kol.Text = "x 234.456,56"
        Me.lbl_izdatnice_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_izdatnice_fin
        '
        Me.lbl_stat_izdatnice_fin.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_izdatnice_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_izdatnice_fin.Location = New System.Drawing.Point(3, 259)
        Me.lbl_stat_izdatnice_fin.Name = "lbl_stat_izdatnice_fin"
        Me.lbl_stat_izdatnice_fin.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_izdatnice_fin.TabIndex = 17
        Me.lbl_stat_izdatnice_fin.Text = "xIZDAT. - Fin:"
        Me.lbl_stat_izdatnice_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ukupan_utrosak_fin
        '
        Me.lbl_ukupan_utrosak_fin.AutoEllipsis = True
        Me.lbl_ukupan_utrosak_fin.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupan_utrosak_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupan_utrosak_fin.Location = New System.Drawing.Point(40, 128)
        Me.lbl_ukupan_utrosak_fin.Name = "lbl_ukupan_utrosak_fin"
        Me.lbl_ukupan_utrosak_fin.Size = New System.Drawing.Size(138, 26)
        Me.lbl_ukupan_utrosak_fin.TabIndex = 9
        Me.lbl_ukupan_utrosak_fin.Text = "x 234.456,56"
        Me.lbl_ukupan_utrosak_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_izdatnice_fin
        '
        Me.lbl_izdatnice_fin.AutoEllipsis = True
        Me.lbl_izdatnice_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_izdatnice_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_izdatnice_fin.Location = New System.Drawing.Point(82, 259)
        Me.lbl_izdatnice_fin.Name = "lbl_izdatnice_fin"
        Me.lbl_izdatnice_fin.Size = New System.Drawing.Size(96, 22)
        Me.lbl_izdatnice_fin.TabIndex = 18
        Me.lbl_izdatnice_fin.Text = "x 234.456,56"
        Me.lbl_izdatnice_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ukupna_nabava_fin
        '
        Me.lbl_ukupna_nabava_fin.AutoEllipsis = True
        Me.lbl_ukupna_nabava_fin.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupna_nabava_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupna_nabava_fin.Location = New System.Drawing.Point(40, 51)
        Me.lbl_ukupna_nabava_fin.Name = "lbl_ukupna_nabava_fin"
        Me.lbl_ukupna_nabava_fin.Size = New System.Drawing.Size(138, 26)
        Me.lbl_ukupna_nabava_fin.TabIndex = 4
        Me.lbl_ukupna_nabava_fin.Text = "x 234.456,56"
        Me.lbl_ukupna_nabava_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_otpisi_fin
        '
        Me.lbl_otpisi_fin.AutoEllipsis = True
        Me.lbl_otpisi_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_otpisi_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_otpisi_fin.Location = New System.Drawing.Point(82, 309)
        Me.lbl_otpisi_fin.Name = "lbl_otpisi_fin"
        Me.lbl_otpisi_fin.Size = New System.Drawing.Size(96, 22)
        Me.lbl_otpisi_fin.TabIndex = 22
        Me.lbl_otpisi_fin.Text = "x 234.456,56"
        Me.lbl_otpisi_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_otpisi_kol
        '
        Me.lbl_stat_otpisi_kol.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_otpisi_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_otpisi_kol.Location = New System.Drawing.Point(3, 286)
        Me.lbl_stat_otpisi_kol.Name = "lbl_stat_otpisi_kol"
        Me.lbl_stat_otpisi_kol.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_otpisi_kol.TabIndex = 19
        Me.lbl_stat_otpisi_kol.Text = "xOTPIS - Kol:"
        Me.lbl_stat_otpisi_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_otpisi_fin
        '
        Me.lbl_stat_otpisi_fin.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_otpisi_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_otpisi_fin.Location = New System.Drawing.Point(3, 309)
        Me.lbl_stat_otpisi_fin.Name = "lbl_stat_otpisi_fin"
        Me.lbl_stat_otpisi_fin.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_otpisi_fin.TabIndex = 21
        Me.lbl_stat_otpisi_fin.Text = "xOTPIS - Fin:"
        Me.lbl_stat_otpisi_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ukupan_utrosak_kol
        '
        Me.lbl_ukupan_utrosak_kol.AutoEllipsis = True
        Me.lbl_ukupan_utrosak_kol.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupan_utrosak_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupan_utrosak_kol.Location = New System.Drawing.Point(40, 101)
        Me.lbl_ukupan_utrosak_kol.Name = "lbl_ukupan_utrosak_kol"
        Me.lbl_ukupan_utrosak_kol.Size = New System.Drawing.Size(138, 26)
        Me.lbl_ukupan_utrosak_kol.TabIndex = 7
        Me.lbl_ukupan_utrosak_kol.Text = "x 234.456,56"
        Me.lbl_ukupan_utrosak_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_otpisi_kol
        '
        Me.lbl_otpisi_kol.AutoEllipsis = True
        Me.lbl_otpisi_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_otpisi_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_otpisi_kol.Location = New System.Drawing.Point(82, 286)
        Me.lbl_otpisi_kol.Name = "lbl_otpisi_kol"
        Me.lbl_otpisi_kol.Size = New System.Drawing.Size(96, 22)
        Me.lbl_otpisi_kol.TabIndex = 20
        Me.lbl_otpisi_kol.Text = "x 234.456,56"
        Me.lbl_otpisi_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stanje_skladista
        '
        Me.lbl_stanje_skladista.AutoEllipsis = True
        Me.lbl_stanje_skladista.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stanje_skladista.ForeColor = System.Drawing.Color.White
        Me.lbl_stanje_skladista.Location = New System.Drawing.Point(286, 513)
        Me.lbl_stanje_skladista.Name = "lbl_stanje_skladista"
        Me.lbl_stanje_skladista.Size = New System.Drawing.Size(237, 26)
        Me.lbl_stanje_skladista.TabIndex = 5
        Me.lbl_stanje_skladista.Text = "x 234.456,56"
        Me.lbl_stanje_skladista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_01
        '
        Me.lbl_stat_01.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_01.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_01.Location = New System.Drawing.Point(270, 496)
        Me.lbl_stat_01.Name = "lbl_stat_01"
        Me.lbl_stat_01.Size = New System.Drawing.Size(253, 16)
        Me.lbl_stat_01.TabIndex = 4
        Me.lbl_stat_01.Text = "Stanje skladista za nadnevak:"
        Me.lbl_stat_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_calc_utrosak_po_racunima
        '
        Me.lbl_calc_utrosak_po_racunima.AutoEllipsis = True
        Me.lbl_calc_utrosak_po_racunima.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_calc_utrosak_po_racunima.ForeColor = System.Drawing.Color.White
        Me.lbl_calc_utrosak_po_racunima.Location = New System.Drawing.Point(570, 561)
        Me.lbl_calc_utrosak_po_racunima.Name = "lbl_calc_utrosak_po_racunima"
        Me.lbl_calc_utrosak_po_racunima.Size = New System.Drawing.Size(228, 26)
        Me.lbl_calc_utrosak_po_racunima.TabIndex = 12
        Me.lbl_calc_utrosak_po_racunima.Text = "x 234.456,56"
        Me.lbl_calc_utrosak_po_racunima.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_IZMJENA_ODABRANI_NORMATIV
        '
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.AcceptsFocus = False
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.Appearance = Appearance1
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.Location = New System.Drawing.Point(242, 598)
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.Name = "UltraButton_IZMJENA_ODABRANI_NORMATIV"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.PressedAppearance = Appearance2
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.TabIndex = 15
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.Text = "Izmjena odabranog normativa"
        Me.UltraButton_IZMJENA_ODABRANI_NORMATIV.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance7
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(558, 598)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance8
        Me.UltraButton_OK.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_OK.TabIndex = 17
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance13
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(716, 598)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance14
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_Cancel.TabIndex = 18
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_IZMJENA_STANJA_SKLADISTA
        '
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA.AcceptsFocus = False
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA.Appearance = Appearance3
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA.Location = New System.Drawing.Point(400, 598)
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA.Name = "UltraButton_IZMJENA_STANJA_SKLADISTA"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA.PressedAppearance = Appearance4
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA.Size = New System.Drawing.Size(150, 72)
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA.TabIndex = 16
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA.Text = "Izmjena stanja skladista"
        Me.UltraButton_IZMJENA_STANJA_SKLADISTA.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(606, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(80, 352)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance5
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(6, 2)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance6
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(70, 82)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance15
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(6, 90)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance16
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(70, 82)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance9
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(6, 266)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance10
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(70, 82)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance11
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(6, 178)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance12
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(70, 82)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_sirovina
        '
        Me.lbl_sirovina.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_sirovina.AutoEllipsis = True
        Me.lbl_sirovina.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_sirovina.ForeColor = System.Drawing.Color.White
        Me.lbl_sirovina.Location = New System.Drawing.Point(8, 37)
        Me.lbl_sirovina.Name = "lbl_sirovina"
        Me.lbl_sirovina.Size = New System.Drawing.Size(857, 32)
        Me.lbl_sirovina.TabIndex = 1
        Me.lbl_sirovina.Text = "x COCA COLLAg"
        Me.lbl_sirovina.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 651)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(872, 26)
        Me.lab_F_options_2.TabIndex = 13
        Me.lab_F_options_2.Text = "x F7 - Tisak    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(8, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(857, 34)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x AUTOMATSKA KOREKCIJA NORMATIVA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 625)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(872, 26)
        Me.lab_F_options_1.TabIndex = 14
        Me.lab_F_options_1.Text = "x F7 - Tisak    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraGrid_Main
        '
        Appearance17.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance17
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance20
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(600, 352)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'panel_list
        '
        Me.panel_list.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.panel_list.Controls.Add(Me.UltraGrid_Main)
        Me.panel_list.Location = New System.Drawing.Point(186, 139)
        Me.panel_list.Name = "panel_list"
        Me.panel_list.Size = New System.Drawing.Size(688, 354)
        Me.panel_list.TabIndex = 8
        '
        'lbl_stat_04
        '
        Me.lbl_stat_04.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_04.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_04.Location = New System.Drawing.Point(555, 544)
        Me.lbl_stat_04.Name = "lbl_stat_04"
        Me.lbl_stat_04.Size = New System.Drawing.Size(243, 16)
        Me.lbl_stat_04.TabIndex = 11
        Me.lbl_stat_04.Text = "Novi utrosak sirovina po racunima:"
        Me.lbl_stat_04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_03
        '
        Me.lbl_stat_03.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_03.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_03.Location = New System.Drawing.Point(555, 496)
        Me.lbl_stat_03.Name = "lbl_stat_03"
        Me.lbl_stat_03.Size = New System.Drawing.Size(243, 16)
        Me.lbl_stat_03.TabIndex = 9
        Me.lbl_stat_03.Text = "Novo stanje skladista za nadnevak:"
        Me.lbl_stat_03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_calc_stanje_skladista
        '
        Me.lbl_calc_stanje_skladista.AutoEllipsis = True
        Me.lbl_calc_stanje_skladista.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_calc_stanje_skladista.ForeColor = System.Drawing.Color.White
        Me.lbl_calc_stanje_skladista.Location = New System.Drawing.Point(570, 513)
        Me.lbl_calc_stanje_skladista.Name = "lbl_calc_stanje_skladista"
        Me.lbl_calc_stanje_skladista.Size = New System.Drawing.Size(228, 30)
        Me.lbl_calc_stanje_skladista.TabIndex = 10
        Me.lbl_calc_stanje_skladista.Text = "x 234.456,56"
        Me.lbl_calc_stanje_skladista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_02
        '
        Me.lbl_stat_02.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_02.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_02.Location = New System.Drawing.Point(270, 540)
        Me.lbl_stat_02.Name = "lbl_stat_02"
        Me.lbl_stat_02.Size = New System.Drawing.Size(254, 16)
        Me.lbl_stat_02.TabIndex = 6
        Me.lbl_stat_02.Text = "Max dozvoljeno stanje skladista:"
        Me.lbl_stat_02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_max_stanje_skladista
        '
        Me.lbl_max_stanje_skladista.AutoEllipsis = True
        Me.lbl_max_stanje_skladista.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_max_stanje_skladista.ForeColor = System.Drawing.Color.White
        Me.lbl_max_stanje_skladista.Location = New System.Drawing.Point(287, 557)
        Me.lbl_max_stanje_skladista.Name = "lbl_max_stanje_skladista"
        Me.lbl_max_stanje_skladista.Size = New System.Drawing.Size(237, 26)
        Me.lbl_max_stanje_skladista.TabIndex = 7
        Me.lbl_max_stanje_skladista.Text = "x 234.456,56"
        Me.lbl_max_stanje_skladista.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_nadnevak
        '
        Me.lbl_nadnevak.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_nadnevak.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nadnevak.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_nadnevak.Location = New System.Drawing.Point(8, 70)
        Me.lbl_nadnevak.Name = "lbl_nadnevak"
        Me.lbl_nadnevak.Size = New System.Drawing.Size(857, 22)
        Me.lbl_nadnevak.TabIndex = 2
        Me.lbl_nadnevak.Text = "XXX Na dan: 12.12.2021"
        Me.lbl_nadnevak.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_description.Location = New System.Drawing.Point(8, 93)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(857, 42)
        Me.lbl_description.TabIndex = 19
        Me.lbl_description.Text = resources.GetString("lbl_description.Text")
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Skladiste_Servis_AUTO_IZMJENA_NORMATIVA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(874, 677)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_nadnevak)
        Me.Controls.Add(Me.lbl_stanje_skladista)
        Me.Controls.Add(Me.UltraButton_IZMJENA_ODABRANI_NORMATIV)
        Me.Controls.Add(Me.lbl_stat_01)
        Me.Controls.Add(Me.UltraButton_IZMJENA_STANJA_SKLADISTA)
        Me.Controls.Add(Me.lbl_max_stanje_skladista)
        Me.Controls.Add(Me.lbl_stat_02)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.lbl_stat_03)
        Me.Controls.Add(Me.lbl_calc_stanje_skladista)
        Me.Controls.Add(Me.lbl_stat_04)
        Me.Controls.Add(Me.lbl_calc_utrosak_po_racunima)
        Me.Controls.Add(Me.panel_left)
        Me.Controls.Add(Me.lbl_sirovina)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.panel_list)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_Servis_AUTO_IZMJENA_NORMATIVA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_Servis_AUTO_IZMJENA_NORMATIVA"
        Me.panel_left.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_list.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel_left As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat_fin_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_kol_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_fin_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ukupan_utrosak As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_kol_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ukupna_nabava As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_ukupno_po_dokumentima As System.Windows.Forms.Label
    Friend WithEvents lbl_inventure_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_racuni_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_inventure_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_primke_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_inventure_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_racuni_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_inventure_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_primke_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_racuni_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_primke_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_racuni_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupna_nabava_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_primke_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_izdatnice_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_izdatnice_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_izdatnice_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupan_utrosak_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_izdatnice_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupna_nabava_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_otpisi_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_otpisi_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_otpisi_fin As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupan_utrosak_kol As System.Windows.Forms.Label
    Friend WithEvents lbl_otpisi_kol As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_sirovina As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents UltraButton_IZMJENA_STANJA_SKLADISTA As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_calc_utrosak_po_racunima As System.Windows.Forms.Label
    Friend WithEvents panel_list As System.Windows.Forms.Panel
    Friend WithEvents lbl_stat_04 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_stanje_skladista As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_calc_stanje_skladista As System.Windows.Forms.Label
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_IZMJENA_ODABRANI_NORMATIV As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_stat_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_max_stanje_skladista As System.Windows.Forms.Label
    Friend WithEvents lbl_nadnevak As System.Windows.Forms.Label
    Friend WithEvents lbl_description As System.Windows.Forms.Label
End Class
