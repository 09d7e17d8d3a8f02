<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Skladiste_IZDATNICA_Stavka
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_IZDATNICA_Stavka))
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
        Me.GroupBox_NabavaInfo = New System.Windows.Forms.GroupBox()
        Me.lbl_nab_cijena_zadnja = New System.Windows.Forms.Label()
        Me.lbl_nab_cijena_pros_po_jmj = New System.Windows.Forms.Label()
        Me.lblStat_7 = New System.Windows.Forms.Label()
        Me.lblStat_6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox_Ukupno = New System.Windows.Forms.GroupBox()
        Me.lblStat_14 = New System.Windows.Forms.Label()
        Me.txt_uk_pov_nak = New System.Windows.Forms.TextBox()
        Me.lbl_uk_pov_nak = New System.Windows.Forms.Label()
        Me.lblStat_12 = New System.Windows.Forms.Label()
        Me.lblStat_10 = New System.Windows.Forms.Label()
        Me.lblStat_11 = New System.Windows.Forms.Label()
        Me.lbl_uk_pdv = New System.Windows.Forms.Label()
        Me.txt_uk_osnovica = New System.Windows.Forms.TextBox()
        Me.txt_uk_total = New System.Windows.Forms.TextBox()
        Me.lbl_uk_total = New System.Windows.Forms.Label()
        Me.lbl_uk_osnovica = New System.Windows.Forms.Label()
        Me.GroupBox_CijenaKolicina = New System.Windows.Forms.GroupBox()
        Me.txt_kolicina = New System.Windows.Forms.TextBox()
        Me.txt_osnovna_cijena = New System.Windows.Forms.TextBox()
        Me.lblStat_9 = New System.Windows.Forms.Label()
        Me.lbl_kolicina = New System.Windows.Forms.Label()
        Me.lbl_osnovna_cijena = New System.Windows.Forms.Label()
        Me.lblStat_8 = New System.Windows.Forms.Label()
        Me.GroupBox_Sirovina = New System.Windows.Forms.GroupBox()
        Me.lblStat_13 = New System.Windows.Forms.Label()
        Me.lbl_sir_pov_nak = New System.Windows.Forms.Label()
        Me.lblStat_3 = New System.Windows.Forms.Label()
        Me.lbl_sir_kategorija = New System.Windows.Forms.Label()
        Me.lblStat_1 = New System.Windows.Forms.Label()
        Me.lblStat_2 = New System.Windows.Forms.Label()
        Me.lbl_sir_naziv = New System.Windows.Forms.Label()
        Me.lbl_sir_jmj = New System.Windows.Forms.Label()
        Me.GroupBox_PDV_grupa = New System.Windows.Forms.GroupBox()
        Me.UltraButton_PDV_Select = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_PDV_Clear = New Infragistics.Win.Misc.UltraButton()
        Me.txt_pdv_grupa = New System.Windows.Forms.TextBox()
        Me.lblStat_4 = New System.Windows.Forms.Label()
        Me.lbl_pdv_grupa = New System.Windows.Forms.Label()
        Me.lbl_pdv_ID = New System.Windows.Forms.Label()
        Me.lbl_pdv_postotak = New System.Windows.Forms.Label()
        Me.lbl_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_F_options_1 = New System.Windows.Forms.Label()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_OK = New Infragistics.Win.Misc.UltraButton()
        Me.GroupBox_NabavaInfo.SuspendLayout()
        Me.GroupBox_Ukupno.SuspendLayout()
        Me.GroupBox_CijenaKolicina.SuspendLayout()
        Me.GroupBox_Sirovina.SuspendLayout()
        Me.GroupBox_PDV_grupa.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox_NabavaInfo
        '
        Me.GroupBox_NabavaInfo.Controls.Add(Me.lbl_nab_cijena_zadnja)
        Me.GroupBox_NabavaInfo.Controls.Add(Me.lbl_nab_cijena_pros_po_jmj)
        Me.GroupBox_NabavaInfo.Controls.Add(Me.lblStat_7)
        Me.GroupBox_NabavaInfo.Controls.Add(Me.lblStat_6)
        Me.GroupBox_NabavaInfo.Controls.Add(Me.Label4)
        Me.GroupBox_NabavaInfo.Controls.Add(Me.Label5)
        Me.GroupBox_NabavaInfo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_NabavaInfo.Location = New System.Drawing.Point(12, 196)
        Me.GroupBox_NabavaInfo.Name = "GroupBox_NabavaInfo"
        Me.GroupBox_NabavaInfo.Size = New System.Drawing.Size(530, 116)
        Me.GroupBox_NabavaInfo.TabIndex = 2
        Me.GroupBox_NabavaInfo.TabStop = False
        Me.GroupBox_NabavaInfo.Text = "x Podaci o dosadasnjoj nabavi sirovine"
        '
        'lbl_nab_cijena_zadnja
        '
        Me.lbl_nab_cijena_zadnja.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nab_cijena_zadnja.ForeColor = System.Drawing.Color.White
        Me.lbl_nab_cijena_zadnja.Location = New System.Drawing.Point(350, 72)
        Me.lbl_nab_cijena_zadnja.Name = "lbl_nab_cijena_zadnja"
        Me.lbl_nab_cijena_zadnja.Size = New System.Drawing.Size(168, 28)
        Me.lbl_nab_cijena_zadnja.TabIndex = 5
        Me.lbl_nab_cijena_zadnja.Text = "x 56.123.456,34"
        Me.lbl_nab_cijena_zadnja.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_nab_cijena_pros_po_jmj
        '
        Me.lbl_nab_cijena_pros_po_jmj.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_nab_cijena_pros_po_jmj.ForeColor = System.Drawing.Color.White
        Me.lbl_nab_cijena_pros_po_jmj.Location = New System.Drawing.Point(350, 35)
        Me.lbl_nab_cijena_pros_po_jmj.Name = "lbl_nab_cijena_pros_po_jmj"
        Me.lbl_nab_cijena_pros_po_jmj.Size = New System.Drawing.Size(168, 28)
        Me.lbl_nab_cijena_pros_po_jmj.TabIndex = 3
        Me.lbl_nab_cijena_pros_po_jmj.Text = "x 56.123.456,34"
        Me.lbl_nab_cijena_pros_po_jmj.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStat_7
        '
        Me.lblStat_7.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_7.Location = New System.Drawing.Point(12, 72)
        Me.lblStat_7.Name = "lblStat_7"
        Me.lblStat_7.Size = New System.Drawing.Size(337, 28)
        Me.lblStat_7.TabIndex = 4
        Me.lblStat_7.Text = "x Zadnja nabavna cijena:"
        Me.lblStat_7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_6
        '
        Me.lblStat_6.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_6.Location = New System.Drawing.Point(12, 35)
        Me.lblStat_6.Name = "lblStat_6"
        Me.lblStat_6.Size = New System.Drawing.Size(337, 28)
        Me.lblStat_6.TabIndex = 2
        Me.lblStat_6.Text = "x Prosjecna nabavna cijena po kolicini:"
        Me.lblStat_6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label4.Location = New System.Drawing.Point(572, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(25, 28)
        Me.Label4.TabIndex = 3
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label4.Visible = False
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.Label5.Location = New System.Drawing.Point(598, 20)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(30, 28)
        Me.Label5.TabIndex = 4
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label5.Visible = False
        '
        'GroupBox_Ukupno
        '
        Me.GroupBox_Ukupno.Controls.Add(Me.lblStat_14)
        Me.GroupBox_Ukupno.Controls.Add(Me.txt_uk_pov_nak)
        Me.GroupBox_Ukupno.Controls.Add(Me.lbl_uk_pov_nak)
        Me.GroupBox_Ukupno.Controls.Add(Me.lblStat_12)
        Me.GroupBox_Ukupno.Controls.Add(Me.lblStat_10)
        Me.GroupBox_Ukupno.Controls.Add(Me.lblStat_11)
        Me.GroupBox_Ukupno.Controls.Add(Me.lbl_uk_pdv)
        Me.GroupBox_Ukupno.Controls.Add(Me.txt_uk_osnovica)
        Me.GroupBox_Ukupno.Controls.Add(Me.txt_uk_total)
        Me.GroupBox_Ukupno.Controls.Add(Me.lbl_uk_total)
        Me.GroupBox_Ukupno.Controls.Add(Me.lbl_uk_osnovica)
        Me.GroupBox_Ukupno.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Ukupno.Location = New System.Drawing.Point(12, 418)
        Me.GroupBox_Ukupno.Name = "GroupBox_Ukupno"
        Me.GroupBox_Ukupno.Size = New System.Drawing.Size(530, 166)
        Me.GroupBox_Ukupno.TabIndex = 4
        Me.GroupBox_Ukupno.TabStop = False
        Me.GroupBox_Ukupno.Text = "x Ukupni podaci"
        '
        'lblStat_14
        '
        Me.lblStat_14.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_14.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_14.Location = New System.Drawing.Point(12, 24)
        Me.lblStat_14.Name = "lblStat_14"
        Me.lblStat_14.Size = New System.Drawing.Size(337, 28)
        Me.lblStat_14.TabIndex = 0
        Me.lblStat_14.Text = "x Povratna naknada:"
        Me.lblStat_14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_uk_pov_nak
        '
        Me.txt_uk_pov_nak.BackColor = System.Drawing.Color.White
        Me.txt_uk_pov_nak.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_uk_pov_nak.ForeColor = System.Drawing.Color.Black
        Me.txt_uk_pov_nak.Location = New System.Drawing.Point(355, 22)
        Me.txt_uk_pov_nak.Name = "txt_uk_pov_nak"
        Me.txt_uk_pov_nak.Size = New System.Drawing.Size(163, 30)
        Me.txt_uk_pov_nak.TabIndex = 2
        Me.txt_uk_pov_nak.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_uk_pov_nak
        '
        Me.lbl_uk_pov_nak.AutoEllipsis = True
        Me.lbl_uk_pov_nak.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_pov_nak.ForeColor = System.Drawing.Color.White
        Me.lbl_uk_pov_nak.Location = New System.Drawing.Point(350, 24)
        Me.lbl_uk_pov_nak.Name = "lbl_uk_pov_nak"
        Me.lbl_uk_pov_nak.Size = New System.Drawing.Size(168, 28)
        Me.lbl_uk_pov_nak.TabIndex = 1
        Me.lbl_uk_pov_nak.Text = "40,90"
        Me.lbl_uk_pov_nak.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStat_12
        '
        Me.lblStat_12.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_12.Location = New System.Drawing.Point(12, 127)
        Me.lblStat_12.Name = "lblStat_12"
        Me.lblStat_12.Size = New System.Drawing.Size(337, 28)
        Me.lblStat_12.TabIndex = 8
        Me.lblStat_12.Text = "x Ukupno (sa PDV-om):"
        Me.lblStat_12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_10
        '
        Me.lblStat_10.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_10.Location = New System.Drawing.Point(12, 59)
        Me.lblStat_10.Name = "lblStat_10"
        Me.lblStat_10.Size = New System.Drawing.Size(337, 28)
        Me.lblStat_10.TabIndex = 3
        Me.lblStat_10.Text = "x Osnovica (bez PDV-a):"
        Me.lblStat_10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_11
        '
        Me.lblStat_11.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_11.Location = New System.Drawing.Point(12, 93)
        Me.lblStat_11.Name = "lblStat_11"
        Me.lblStat_11.Size = New System.Drawing.Size(337, 28)
        Me.lblStat_11.TabIndex = 6
        Me.lblStat_11.Text = "x Porez (PDV):"
        Me.lblStat_11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_uk_pdv
        '
        Me.lbl_uk_pdv.AutoEllipsis = True
        Me.lbl_uk_pdv.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_pdv.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_uk_pdv.Location = New System.Drawing.Point(350, 93)
        Me.lbl_uk_pdv.Name = "lbl_uk_pdv"
        Me.lbl_uk_pdv.Size = New System.Drawing.Size(168, 28)
        Me.lbl_uk_pdv.TabIndex = 7
        Me.lbl_uk_pdv.Text = "40,90"
        Me.lbl_uk_pdv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txt_uk_osnovica
        '
        Me.txt_uk_osnovica.BackColor = System.Drawing.Color.White
        Me.txt_uk_osnovica.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_uk_osnovica.ForeColor = System.Drawing.Color.Black
        Me.txt_uk_osnovica.Location = New System.Drawing.Point(355, 57)
        Me.txt_uk_osnovica.Name = "txt_uk_osnovica"
        Me.txt_uk_osnovica.Size = New System.Drawing.Size(163, 30)
        Me.txt_uk_osnovica.TabIndex = 5
        Me.txt_uk_osnovica.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_uk_total
        '
        Me.txt_uk_total.AcceptsReturn = True
        Me.txt_uk_total.AcceptsTab = True
        Me.txt_uk_total.BackColor = System.Drawing.Color.White
        Me.txt_uk_total.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_uk_total.ForeColor = System.Drawing.Color.Black
        Me.txt_uk_total.Location = New System.Drawing.Point(355, 126)
        Me.txt_uk_total.Name = "txt_uk_total"
        Me.txt_uk_total.Size = New System.Drawing.Size(163, 30)
        Me.txt_uk_total.TabIndex = 10
        Me.txt_uk_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl_uk_total
        '
        Me.lbl_uk_total.AutoEllipsis = True
        Me.lbl_uk_total.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_total.ForeColor = System.Drawing.Color.White
        Me.lbl_uk_total.Location = New System.Drawing.Point(350, 127)
        Me.lbl_uk_total.Name = "lbl_uk_total"
        Me.lbl_uk_total.Size = New System.Drawing.Size(168, 28)
        Me.lbl_uk_total.TabIndex = 9
        Me.lbl_uk_total.Text = "40,90"
        Me.lbl_uk_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_uk_osnovica
        '
        Me.lbl_uk_osnovica.AutoEllipsis = True
        Me.lbl_uk_osnovica.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_osnovica.ForeColor = System.Drawing.Color.White
        Me.lbl_uk_osnovica.Location = New System.Drawing.Point(350, 59)
        Me.lbl_uk_osnovica.Name = "lbl_uk_osnovica"
        Me.lbl_uk_osnovica.Size = New System.Drawing.Size(168, 28)
        Me.lbl_uk_osnovica.TabIndex = 4
        Me.lbl_uk_osnovica.Text = "40,90"
        Me.lbl_uk_osnovica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox_CijenaKolicina
        '
        Me.GroupBox_CijenaKolicina.Controls.Add(Me.txt_kolicina)
        Me.GroupBox_CijenaKolicina.Controls.Add(Me.txt_osnovna_cijena)
        Me.GroupBox_CijenaKolicina.Controls.Add(Me.lblStat_9)
        Me.GroupBox_CijenaKolicina.Controls.Add(Me.lbl_kolicina)
        Me.GroupBox_CijenaKolicina.Controls.Add(Me.lbl_osnovna_cijena)
        Me.GroupBox_CijenaKolicina.Controls.Add(Me.lblStat_8)
        Me.GroupBox_CijenaKolicina.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_CijenaKolicina.Location = New System.Drawing.Point(12, 318)
        Me.GroupBox_CijenaKolicina.Name = "GroupBox_CijenaKolicina"
        Me.GroupBox_CijenaKolicina.Size = New System.Drawing.Size(530, 94)
        Me.GroupBox_CijenaKolicina.TabIndex = 3
        Me.GroupBox_CijenaKolicina.TabStop = False
        Me.GroupBox_CijenaKolicina.Text = "x Podaci cijeni i kolicini"
        '
        'txt_kolicina
        '
        Me.txt_kolicina.BackColor = System.Drawing.Color.White
        Me.txt_kolicina.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_kolicina.ForeColor = System.Drawing.Color.Black
        Me.txt_kolicina.Location = New System.Drawing.Point(355, 53)
        Me.txt_kolicina.Name = "txt_kolicina"
        Me.txt_kolicina.Size = New System.Drawing.Size(163, 30)
        Me.txt_kolicina.TabIndex = 5
        Me.txt_kolicina.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt_osnovna_cijena
        '
        Me.txt_osnovna_cijena.BackColor = System.Drawing.Color.White
        Me.txt_osnovna_cijena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_osnovna_cijena.ForeColor = System.Drawing.Color.Black
        Me.txt_osnovna_cijena.Location = New System.Drawing.Point(355, 18)
        Me.txt_osnovna_cijena.Name = "txt_osnovna_cijena"
        Me.txt_osnovna_cijena.Size = New System.Drawing.Size(163, 30)
        Me.txt_osnovna_cijena.TabIndex = 2
        Me.txt_osnovna_cijena.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStat_9
        '
        Me.lblStat_9.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_9.Location = New System.Drawing.Point(12, 55)
        Me.lblStat_9.Name = "lblStat_9"
        Me.lblStat_9.Size = New System.Drawing.Size(337, 28)
        Me.lblStat_9.TabIndex = 3
        Me.lblStat_9.Text = "x Otpisana količina sirovine u JMJ:"
        Me.lblStat_9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_kolicina
        '
        Me.lbl_kolicina.AutoEllipsis = True
        Me.lbl_kolicina.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_kolicina.ForeColor = System.Drawing.Color.White
        Me.lbl_kolicina.Location = New System.Drawing.Point(350, 55)
        Me.lbl_kolicina.Name = "lbl_kolicina"
        Me.lbl_kolicina.Size = New System.Drawing.Size(168, 28)
        Me.lbl_kolicina.TabIndex = 4
        Me.lbl_kolicina.Text = "40,90"
        Me.lbl_kolicina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_osnovna_cijena
        '
        Me.lbl_osnovna_cijena.AutoEllipsis = True
        Me.lbl_osnovna_cijena.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_osnovna_cijena.ForeColor = System.Drawing.Color.White
        Me.lbl_osnovna_cijena.Location = New System.Drawing.Point(350, 20)
        Me.lbl_osnovna_cijena.Name = "lbl_osnovna_cijena"
        Me.lbl_osnovna_cijena.Size = New System.Drawing.Size(168, 28)
        Me.lbl_osnovna_cijena.TabIndex = 1
        Me.lbl_osnovna_cijena.Text = "40,90"
        Me.lbl_osnovna_cijena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblStat_8
        '
        Me.lblStat_8.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_8.Location = New System.Drawing.Point(12, 20)
        Me.lblStat_8.Name = "lblStat_8"
        Me.lblStat_8.Size = New System.Drawing.Size(337, 28)
        Me.lblStat_8.TabIndex = 0
        Me.lblStat_8.Text = "x Osnovna cijena sirovine za izdatnicu:"
        Me.lblStat_8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_Sirovina
        '
        Me.GroupBox_Sirovina.Controls.Add(Me.lblStat_13)
        Me.GroupBox_Sirovina.Controls.Add(Me.lbl_sir_pov_nak)
        Me.GroupBox_Sirovina.Controls.Add(Me.lblStat_3)
        Me.GroupBox_Sirovina.Controls.Add(Me.lbl_sir_kategorija)
        Me.GroupBox_Sirovina.Controls.Add(Me.lblStat_1)
        Me.GroupBox_Sirovina.Controls.Add(Me.lblStat_2)
        Me.GroupBox_Sirovina.Controls.Add(Me.lbl_sir_naziv)
        Me.GroupBox_Sirovina.Controls.Add(Me.lbl_sir_jmj)
        Me.GroupBox_Sirovina.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_Sirovina.Location = New System.Drawing.Point(12, 10)
        Me.GroupBox_Sirovina.Name = "GroupBox_Sirovina"
        Me.GroupBox_Sirovina.Size = New System.Drawing.Size(530, 117)
        Me.GroupBox_Sirovina.TabIndex = 0
        Me.GroupBox_Sirovina.TabStop = False
        Me.GroupBox_Sirovina.Text = "x Podaci o sirovini"
        '
        'lblStat_13
        '
        Me.lblStat_13.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_13.Location = New System.Drawing.Point(19, 89)
        Me.lblStat_13.Name = "lblStat_13"
        Me.lblStat_13.Size = New System.Drawing.Size(308, 20)
        Me.lblStat_13.TabIndex = 6
        Me.lblStat_13.Text = "x Povratna naknada po JMJ:"
        Me.lblStat_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_sir_pov_nak
        '
        Me.lbl_sir_pov_nak.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sir_pov_nak.ForeColor = System.Drawing.Color.White
        Me.lbl_sir_pov_nak.Location = New System.Drawing.Point(328, 89)
        Me.lbl_sir_pov_nak.Name = "lbl_sir_pov_nak"
        Me.lbl_sir_pov_nak.Size = New System.Drawing.Size(190, 20)
        Me.lbl_sir_pov_nak.TabIndex = 7
        Me.lbl_sir_pov_nak.Text = "x 0,50"
        Me.lbl_sir_pov_nak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_3
        '
        Me.lblStat_3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_3.Location = New System.Drawing.Point(220, 68)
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
        Me.lbl_sir_kategorija.Location = New System.Drawing.Point(328, 68)
        Me.lbl_sir_kategorija.Name = "lbl_sir_kategorija"
        Me.lbl_sir_kategorija.Size = New System.Drawing.Size(190, 20)
        Me.lbl_sir_kategorija.TabIndex = 5
        Me.lbl_sir_kategorija.Text = "kg"
        Me.lbl_sir_kategorija.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStat_1
        '
        Me.lblStat_1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_1.Location = New System.Drawing.Point(16, 38)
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
        Me.lblStat_2.Location = New System.Drawing.Point(16, 68)
        Me.lblStat_2.Name = "lblStat_2"
        Me.lblStat_2.Size = New System.Drawing.Size(115, 20)
        Me.lblStat_2.TabIndex = 2
        Me.lblStat_2.Text = "x JMJ:"
        Me.lblStat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_sir_naziv
        '
        Me.lbl_sir_naziv.AutoEllipsis = True
        Me.lbl_sir_naziv.Font = New System.Drawing.Font("Tahoma", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sir_naziv.ForeColor = System.Drawing.Color.White
        Me.lbl_sir_naziv.Location = New System.Drawing.Point(132, 16)
        Me.lbl_sir_naziv.Name = "lbl_sir_naziv"
        Me.lbl_sir_naziv.Size = New System.Drawing.Size(386, 51)
        Me.lbl_sir_naziv.TabIndex = 1
        Me.lbl_sir_naziv.Text = "x Naziv sirovine"
        Me.lbl_sir_naziv.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_sir_jmj
        '
        Me.lbl_sir_jmj.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_sir_jmj.ForeColor = System.Drawing.Color.White
        Me.lbl_sir_jmj.Location = New System.Drawing.Point(132, 68)
        Me.lbl_sir_jmj.Name = "lbl_sir_jmj"
        Me.lbl_sir_jmj.Size = New System.Drawing.Size(86, 20)
        Me.lbl_sir_jmj.TabIndex = 3
        Me.lbl_sir_jmj.Text = "kg"
        Me.lbl_sir_jmj.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox_PDV_grupa
        '
        Me.GroupBox_PDV_grupa.Controls.Add(Me.UltraButton_PDV_Select)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.UltraButton_PDV_Clear)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.txt_pdv_grupa)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.lblStat_4)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.lbl_pdv_grupa)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.lbl_pdv_ID)
        Me.GroupBox_PDV_grupa.Controls.Add(Me.lbl_pdv_postotak)
        Me.GroupBox_PDV_grupa.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.GroupBox_PDV_grupa.Location = New System.Drawing.Point(12, 132)
        Me.GroupBox_PDV_grupa.Name = "GroupBox_PDV_grupa"
        Me.GroupBox_PDV_grupa.Size = New System.Drawing.Size(530, 60)
        Me.GroupBox_PDV_grupa.TabIndex = 1
        Me.GroupBox_PDV_grupa.TabStop = False
        Me.GroupBox_PDV_grupa.Text = "x PDV grupa"
        '
        'UltraButton_PDV_Select
        '
        Me.UltraButton_PDV_Select.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_PDV_Select.Appearance = Appearance1
        Me.UltraButton_PDV_Select.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_PDV_Select.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_PDV_Select.Location = New System.Drawing.Point(390, 18)
        Me.UltraButton_PDV_Select.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_PDV_Select.Name = "UltraButton_PDV_Select"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PDV_Select.PressedAppearance = Appearance2
        Me.UltraButton_PDV_Select.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_PDV_Select.TabIndex = 3
        Me.UltraButton_PDV_Select.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_PDV_Clear
        '
        Me.UltraButton_PDV_Clear.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_PDV_Clear.Appearance = Appearance3
        Me.UltraButton_PDV_Clear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_PDV_Clear.ImageSize = New System.Drawing.Size(24, 24)
        Me.UltraButton_PDV_Clear.Location = New System.Drawing.Point(459, 18)
        Me.UltraButton_PDV_Clear.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_PDV_Clear.Name = "UltraButton_PDV_Clear"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_PDV_Clear.PressedAppearance = Appearance4
        Me.UltraButton_PDV_Clear.Size = New System.Drawing.Size(63, 33)
        Me.UltraButton_PDV_Clear.TabIndex = 4
        Me.UltraButton_PDV_Clear.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'txt_pdv_grupa
        '
        Me.txt_pdv_grupa.BackColor = System.Drawing.Color.White
        Me.txt_pdv_grupa.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.txt_pdv_grupa.ForeColor = System.Drawing.Color.Black
        Me.txt_pdv_grupa.Location = New System.Drawing.Point(139, 18)
        Me.txt_pdv_grupa.Name = "txt_pdv_grupa"
        Me.txt_pdv_grupa.ReadOnly = True
        Me.txt_pdv_grupa.Size = New System.Drawing.Size(239, 30)
        Me.txt_pdv_grupa.TabIndex = 1
        Me.txt_pdv_grupa.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblStat_4
        '
        Me.lblStat_4.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblStat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lblStat_4.Location = New System.Drawing.Point(12, 20)
        Me.lblStat_4.Name = "lblStat_4"
        Me.lblStat_4.Size = New System.Drawing.Size(119, 28)
        Me.lblStat_4.TabIndex = 0
        Me.lblStat_4.Text = "x pdv grupa:"
        Me.lblStat_4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pdv_grupa
        '
        Me.lbl_pdv_grupa.AutoEllipsis = True
        Me.lbl_pdv_grupa.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pdv_grupa.ForeColor = System.Drawing.Color.White
        Me.lbl_pdv_grupa.Location = New System.Drawing.Point(132, 20)
        Me.lbl_pdv_grupa.Name = "lbl_pdv_grupa"
        Me.lbl_pdv_grupa.Size = New System.Drawing.Size(253, 28)
        Me.lbl_pdv_grupa.TabIndex = 2
        Me.lbl_pdv_grupa.Text = "40,90"
        Me.lbl_pdv_grupa.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pdv_ID
        '
        Me.lbl_pdv_ID.BackColor = System.Drawing.Color.Black
        Me.lbl_pdv_ID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pdv_ID.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_pdv_ID.Location = New System.Drawing.Point(491, 20)
        Me.lbl_pdv_ID.Name = "lbl_pdv_ID"
        Me.lbl_pdv_ID.Size = New System.Drawing.Size(13, 28)
        Me.lbl_pdv_ID.TabIndex = 5
        Me.lbl_pdv_ID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_pdv_ID.Visible = False
        '
        'lbl_pdv_postotak
        '
        Me.lbl_pdv_postotak.BackColor = System.Drawing.Color.Black
        Me.lbl_pdv_postotak.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pdv_postotak.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_pdv_postotak.Location = New System.Drawing.Point(505, 20)
        Me.lbl_pdv_postotak.Name = "lbl_pdv_postotak"
        Me.lbl_pdv_postotak.Size = New System.Drawing.Size(13, 28)
        Me.lbl_pdv_postotak.TabIndex = 6
        Me.lbl_pdv_postotak.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl_pdv_postotak.Visible = False
        '
        'lbl_F_options_2
        '
        Me.lbl_F_options_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_2.Location = New System.Drawing.Point(0, 623)
        Me.lbl_F_options_2.Name = "lbl_F_options_2"
        Me.lbl_F_options_2.Size = New System.Drawing.Size(555, 26)
        Me.lbl_F_options_2.TabIndex = 6
        Me.lbl_F_options_2.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_F_options_1
        '
        Me.lbl_F_options_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbl_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lbl_F_options_1.Location = New System.Drawing.Point(0, 649)
        Me.lbl_F_options_1.Name = "lbl_F_options_1"
        Me.lbl_F_options_1.Size = New System.Drawing.Size(555, 26)
        Me.lbl_F_options_1.TabIndex = 5
        Me.lbl_F_options_1.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lbl_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Me.UltraButton_down.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance5
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(114, 596)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance6
        Me.UltraButton_down.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_down.TabIndex = 8
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Me.UltraButton_up.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance7
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(214, 596)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance8
        Me.UltraButton_up.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_up.TabIndex = 9
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Me.UltraButton_Keyboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance9
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(14, 596)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance10
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(96, 72)
        Me.UltraButton_Keyboard.TabIndex = 7
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance11
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(432, 596)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance12
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_Cancel.TabIndex = 11
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_OK
        '
        Me.UltraButton_OK.AcceptsFocus = False
        Me.UltraButton_OK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.ForeColor = System.Drawing.Color.White
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_OK.Appearance = Appearance13
        Me.UltraButton_OK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_OK.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_OK.Location = New System.Drawing.Point(316, 596)
        Me.UltraButton_OK.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_OK.Name = "UltraButton_OK"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_OK.PressedAppearance = Appearance14
        Me.UltraButton_OK.Size = New System.Drawing.Size(110, 72)
        Me.UltraButton_OK.TabIndex = 10
        Me.UltraButton_OK.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'frm_Skladiste_IZDATNICA_Stavka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(554, 677)
        Me.Controls.Add(Me.UltraButton_down)
        Me.Controls.Add(Me.UltraButton_up)
        Me.Controls.Add(Me.UltraButton_Keyboard)
        Me.Controls.Add(Me.UltraButton_Cancel)
        Me.Controls.Add(Me.UltraButton_OK)
        Me.Controls.Add(Me.lbl_F_options_2)
        Me.Controls.Add(Me.lbl_F_options_1)
        Me.Controls.Add(Me.GroupBox_NabavaInfo)
        Me.Controls.Add(Me.GroupBox_Ukupno)
        Me.Controls.Add(Me.GroupBox_CijenaKolicina)
        Me.Controls.Add(Me.GroupBox_Sirovina)
        Me.Controls.Add(Me.GroupBox_PDV_grupa)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_IZDATNICA_Stavka"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_IZDATNICA_Stavka"
        Me.GroupBox_NabavaInfo.ResumeLayout(False)
        Me.GroupBox_Ukupno.ResumeLayout(False)
        Me.GroupBox_Ukupno.PerformLayout()
        Me.GroupBox_CijenaKolicina.ResumeLayout(False)
        Me.GroupBox_CijenaKolicina.PerformLayout()
        Me.GroupBox_Sirovina.ResumeLayout(False)
        Me.GroupBox_PDV_grupa.ResumeLayout(False)
        Me.GroupBox_PDV_grupa.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox_NabavaInfo As System.Windows.Forms.GroupBox
    Friend WithEvents lbl_nab_cijena_zadnja As System.Windows.Forms.Label
    Friend WithEvents lbl_nab_cijena_pros_po_jmj As System.Windows.Forms.Label
    Friend WithEvents lblStat_7 As System.Windows.Forms.Label
    Friend WithEvents lblStat_6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Ukupno As System.Windows.Forms.GroupBox
    Friend WithEvents txt_uk_total As System.Windows.Forms.TextBox
    Friend WithEvents txt_uk_osnovica As System.Windows.Forms.TextBox
    Friend WithEvents lblStat_12 As System.Windows.Forms.Label
    Friend WithEvents lblStat_10 As System.Windows.Forms.Label
    Friend WithEvents lblStat_11 As System.Windows.Forms.Label
    Friend WithEvents lbl_uk_total As System.Windows.Forms.Label
    Friend WithEvents lbl_uk_pdv As System.Windows.Forms.Label
    Friend WithEvents lbl_uk_osnovica As System.Windows.Forms.Label
    Friend WithEvents GroupBox_CijenaKolicina As System.Windows.Forms.GroupBox
    Friend WithEvents txt_kolicina As System.Windows.Forms.TextBox
    Friend WithEvents txt_osnovna_cijena As System.Windows.Forms.TextBox
    Friend WithEvents lblStat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_kolicina As System.Windows.Forms.Label
    Friend WithEvents lbl_osnovna_cijena As System.Windows.Forms.Label
    Friend WithEvents lblStat_8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox_Sirovina As System.Windows.Forms.GroupBox
    Friend WithEvents lblStat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_sir_kategorija As System.Windows.Forms.Label
    Friend WithEvents lblStat_1 As System.Windows.Forms.Label
    Friend WithEvents lblStat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_sir_naziv As System.Windows.Forms.Label
    Friend WithEvents lbl_sir_jmj As System.Windows.Forms.Label
    Friend WithEvents GroupBox_PDV_grupa As System.Windows.Forms.GroupBox
    Friend WithEvents txt_pdv_grupa As System.Windows.Forms.TextBox
    Friend WithEvents lblStat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_pdv_grupa As System.Windows.Forms.Label
    Friend WithEvents lbl_pdv_ID As System.Windows.Forms.Label
    Friend WithEvents lbl_pdv_postotak As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Keyboard As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_OK As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_PDV_Select As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_PDV_Clear As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lblStat_14 As System.Windows.Forms.Label
    Friend WithEvents txt_uk_pov_nak As System.Windows.Forms.TextBox
    Friend WithEvents lbl_uk_pov_nak As System.Windows.Forms.Label
    Friend WithEvents lblStat_13 As System.Windows.Forms.Label
    Friend WithEvents lbl_sir_pov_nak As System.Windows.Forms.Label
End Class
