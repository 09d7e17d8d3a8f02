<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_TestPodaci_GENERATOR_RACUNA_EDIT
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TestPodaci_GENERATOR_RACUNA_EDIT))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker_START = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_END = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.NumericUpDown_MaxOdstupanje = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDown_Iznos = New System.Windows.Forms.NumericUpDown()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.ComboBox_KombPlacanjePlacanja = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ComboBox_Popust = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBox_NaciniPlacanja = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Narucitelj = New System.Windows.Forms.ComboBox()
        Me.ComboBox_R1R2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Kase = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Djelatnici = New System.Windows.Forms.ComboBox()
        Me.btn_CANCEL = New System.Windows.Forms.Button()
        Me.btn_OK = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txt_paragon_prefix = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txt_oznaka_prostora = New System.Windows.Forms.TextBox()
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna = New System.Windows.Forms.ComboBox()
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.num_inventure = New System.Windows.Forms.NumericUpDown()
        Me.num_izdatnica = New System.Windows.Forms.NumericUpDown()
        Me.ckbox_primke = New System.Windows.Forms.CheckBox()
        Me.ckbox_inventure = New System.Windows.Forms.CheckBox()
        Me.ckbox_izdatnica = New System.Windows.Forms.CheckBox()
        Me.num_zpc = New System.Windows.Forms.NumericUpDown()
        Me.ckbox_zpc = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDown_MaxOdstupanje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Iznos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.num_inventure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_izdatnica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_zpc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Od:"
        '
        'DateTimePicker_START
        '
        Me.DateTimePicker_START.CalendarFont = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DateTimePicker_START.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DateTimePicker_START.Location = New System.Drawing.Point(38, 28)
        Me.DateTimePicker_START.Name = "DateTimePicker_START"
        Me.DateTimePicker_START.Size = New System.Drawing.Size(229, 26)
        Me.DateTimePicker_START.TabIndex = 1
        '
        'DateTimePicker_END
        '
        Me.DateTimePicker_END.CalendarFont = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DateTimePicker_END.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DateTimePicker_END.Location = New System.Drawing.Point(318, 28)
        Me.DateTimePicker_END.Name = "DateTimePicker_END"
        Me.DateTimePicker_END.Size = New System.Drawing.Size(229, 26)
        Me.DateTimePicker_END.TabIndex = 3
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_START)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_END)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(608, 70)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vremenski interval i nadnevci"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(289, 33)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 16)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Do:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.NumericUpDown_MaxOdstupanje)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown_Iznos)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 83)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(608, 62)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Podaci o iznosima"
        '
        'NumericUpDown_MaxOdstupanje
        '
        Me.NumericUpDown_MaxOdstupanje.BackColor = System.Drawing.Color.White
        Me.NumericUpDown_MaxOdstupanje.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown_MaxOdstupanje.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_MaxOdstupanje.Location = New System.Drawing.Point(421, 24)
        Me.NumericUpDown_MaxOdstupanje.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown_MaxOdstupanje.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown_MaxOdstupanje.Name = "NumericUpDown_MaxOdstupanje"
        Me.NumericUpDown_MaxOdstupanje.Size = New System.Drawing.Size(126, 26)
        Me.NumericUpDown_MaxOdstupanje.TabIndex = 3
        Me.NumericUpDown_MaxOdstupanje.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(272, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 33)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Max. odstupanje:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumericUpDown_Iznos
        '
        Me.NumericUpDown_Iznos.BackColor = System.Drawing.Color.White
        Me.NumericUpDown_Iznos.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown_Iznos.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_Iznos.Location = New System.Drawing.Point(76, 24)
        Me.NumericUpDown_Iznos.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown_Iznos.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown_Iznos.Name = "NumericUpDown_Iznos"
        Me.NumericUpDown_Iznos.Size = New System.Drawing.Size(135, 26)
        Me.NumericUpDown_Iznos.TabIndex = 1
        Me.NumericUpDown_Iznos.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(21, 20)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 33)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Iznos:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.ComboBox_KombPlacanjePlacanja)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.ComboBox_Popust)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.ComboBox_NaciniPlacanja)
        Me.GroupBox4.Controls.Add(Me.ComboBox_Narucitelj)
        Me.GroupBox4.Controls.Add(Me.ComboBox_R1R2)
        Me.GroupBox4.Controls.Add(Me.ComboBox_Kase)
        Me.GroupBox4.Controls.Add(Me.ComboBox_Djelatnici)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 155)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(608, 129)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ostali podaci"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(78, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(225, 20)
        Me.Label13.TabIndex = 3
        Me.Label13.Text = "Kor. kombinir. plaćanja (20%)."
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_KombPlacanjePlacanja
        '
        Me.ComboBox_KombPlacanjePlacanja.BackColor = System.Drawing.Color.White
        Me.ComboBox_KombPlacanjePlacanja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_KombPlacanjePlacanja.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_KombPlacanjePlacanja.FormattingEnabled = True
        Me.ComboBox_KombPlacanjePlacanja.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_KombPlacanjePlacanja.Location = New System.Drawing.Point(14, 49)
        Me.ComboBox_KombPlacanjePlacanja.Name = "ComboBox_KombPlacanjePlacanja"
        Me.ComboBox_KombPlacanjePlacanja.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_KombPlacanjePlacanja.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(370, 72)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(226, 20)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Korištenje popusta."
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_Popust
        '
        Me.ComboBox_Popust.BackColor = System.Drawing.Color.White
        Me.ComboBox_Popust.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Popust.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Popust.FormattingEnabled = True
        Me.ComboBox_Popust.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_Popust.Location = New System.Drawing.Point(306, 72)
        Me.ComboBox_Popust.Name = "ComboBox_Popust"
        Me.ComboBox_Popust.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_Popust.TabIndex = 12
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(370, 49)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(226, 20)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "Naručitelj na virmanski račun."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(370, 26)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(226, 20)
        Me.Label24.TabIndex = 9
        Me.Label24.Text = "Izd. R računa (20% računa)."
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(78, 95)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(225, 20)
        Me.Label23.TabIndex = 7
        Me.Label23.Text = "Korištenje kasa."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(78, 72)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(225, 20)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Korištenje djelatnika."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(78, 26)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(225, 20)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "Kor. plaćanja (70% gotovina)."
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBox_NaciniPlacanja
        '
        Me.ComboBox_NaciniPlacanja.BackColor = System.Drawing.Color.White
        Me.ComboBox_NaciniPlacanja.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_NaciniPlacanja.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_NaciniPlacanja.FormattingEnabled = True
        Me.ComboBox_NaciniPlacanja.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_NaciniPlacanja.Location = New System.Drawing.Point(14, 26)
        Me.ComboBox_NaciniPlacanja.Name = "ComboBox_NaciniPlacanja"
        Me.ComboBox_NaciniPlacanja.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_NaciniPlacanja.TabIndex = 0
        '
        'ComboBox_Narucitelj
        '
        Me.ComboBox_Narucitelj.BackColor = System.Drawing.Color.White
        Me.ComboBox_Narucitelj.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Narucitelj.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Narucitelj.FormattingEnabled = True
        Me.ComboBox_Narucitelj.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_Narucitelj.Location = New System.Drawing.Point(306, 49)
        Me.ComboBox_Narucitelj.Name = "ComboBox_Narucitelj"
        Me.ComboBox_Narucitelj.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_Narucitelj.TabIndex = 10
        '
        'ComboBox_R1R2
        '
        Me.ComboBox_R1R2.BackColor = System.Drawing.Color.White
        Me.ComboBox_R1R2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_R1R2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_R1R2.FormattingEnabled = True
        Me.ComboBox_R1R2.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_R1R2.Location = New System.Drawing.Point(306, 26)
        Me.ComboBox_R1R2.Name = "ComboBox_R1R2"
        Me.ComboBox_R1R2.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_R1R2.TabIndex = 8
        '
        'ComboBox_Kase
        '
        Me.ComboBox_Kase.BackColor = System.Drawing.Color.White
        Me.ComboBox_Kase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Kase.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Kase.FormattingEnabled = True
        Me.ComboBox_Kase.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_Kase.Location = New System.Drawing.Point(14, 95)
        Me.ComboBox_Kase.Name = "ComboBox_Kase"
        Me.ComboBox_Kase.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_Kase.TabIndex = 6
        '
        'ComboBox_Djelatnici
        '
        Me.ComboBox_Djelatnici.BackColor = System.Drawing.Color.White
        Me.ComboBox_Djelatnici.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Djelatnici.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Djelatnici.FormattingEnabled = True
        Me.ComboBox_Djelatnici.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_Djelatnici.Location = New System.Drawing.Point(14, 72)
        Me.ComboBox_Djelatnici.Name = "ComboBox_Djelatnici"
        Me.ComboBox_Djelatnici.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_Djelatnici.TabIndex = 4
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_CANCEL.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_CANCEL.ForeColor = System.Drawing.Color.White
        Me.btn_CANCEL.Location = New System.Drawing.Point(536, 499)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(85, 23)
        Me.btn_CANCEL.TabIndex = 6
        Me.btn_CANCEL.Text = "Odustani"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_OK.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_OK.ForeColor = System.Drawing.Color.White
        Me.btn_OK.Location = New System.Drawing.Point(440, 499)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(85, 23)
        Me.btn_OK.TabIndex = 5
        Me.btn_OK.Text = "Potvrdi"
        Me.btn_OK.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label12)
        Me.GroupBox5.Controls.Add(Me.txt_paragon_prefix)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.txt_oznaka_prostora)
        Me.GroupBox5.Controls.Add(Me.cmb_fisk_postotak_prijavljenih_paragon_racuna)
        Me.GroupBox5.Controls.Add(Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Location = New System.Drawing.Point(12, 290)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(608, 80)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Fiskalizacija"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(309, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(197, 20)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Prefix paragon računa:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_paragon_prefix
        '
        Me.txt_paragon_prefix.Location = New System.Drawing.Point(509, 47)
        Me.txt_paragon_prefix.MaxLength = 40
        Me.txt_paragon_prefix.Name = "txt_paragon_prefix"
        Me.txt_paragon_prefix.Size = New System.Drawing.Size(84, 20)
        Me.txt_paragon_prefix.TabIndex = 7
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(309, 24)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(197, 20)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Oznaka poslovnog prostora:"
        '
        'txt_oznaka_prostora
        '
        Me.txt_oznaka_prostora.Location = New System.Drawing.Point(509, 24)
        Me.txt_oznaka_prostora.MaxLength = 40
        Me.txt_oznaka_prostora.Name = "txt_oznaka_prostora"
        Me.txt_oznaka_prostora.Size = New System.Drawing.Size(84, 20)
        Me.txt_oznaka_prostora.TabIndex = 5
        '
        'cmb_fisk_postotak_prijavljenih_paragon_racuna
        '
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.BackColor = System.Drawing.Color.White
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.ForeColor = System.Drawing.Color.Black
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.FormattingEnabled = True
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "25", "30", "50", "80", "100"})
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.Location = New System.Drawing.Point(243, 49)
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.Name = "cmb_fisk_postotak_prijavljenih_paragon_racuna"
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.Size = New System.Drawing.Size(55, 22)
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.TabIndex = 3
        '
        'cmb_fisk_postotak_naknadno_prijavljenih_racuna
        '
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.BackColor = System.Drawing.Color.White
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.ForeColor = System.Drawing.Color.Black
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.FormattingEnabled = True
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "25", "30", "50", "80", "100"})
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.Location = New System.Drawing.Point(243, 24)
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.Name = "cmb_fisk_postotak_naknadno_prijavljenih_racuna"
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.Size = New System.Drawing.Size(55, 22)
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(234, 20)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Postotak prij. paragon računa:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(234, 20)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Postotak naknadno prij. računa:"
        '
        'num_inventure
        '
        Me.num_inventure.BackColor = System.Drawing.Color.White
        Me.num_inventure.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.num_inventure.ForeColor = System.Drawing.Color.Black
        Me.num_inventure.Location = New System.Drawing.Point(505, 50)
        Me.num_inventure.Name = "num_inventure"
        Me.num_inventure.Size = New System.Drawing.Size(88, 22)
        Me.num_inventure.TabIndex = 4
        Me.num_inventure.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'num_izdatnica
        '
        Me.num_izdatnica.BackColor = System.Drawing.Color.White
        Me.num_izdatnica.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.num_izdatnica.ForeColor = System.Drawing.Color.Black
        Me.num_izdatnica.Location = New System.Drawing.Point(505, 26)
        Me.num_izdatnica.Name = "num_izdatnica"
        Me.num_izdatnica.Size = New System.Drawing.Size(88, 22)
        Me.num_izdatnica.TabIndex = 2
        Me.num_izdatnica.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'ckbox_primke
        '
        Me.ckbox_primke.AutoSize = True
        Me.ckbox_primke.Checked = True
        Me.ckbox_primke.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbox_primke.Location = New System.Drawing.Point(24, 28)
        Me.ckbox_primke.Name = "ckbox_primke"
        Me.ckbox_primke.Size = New System.Drawing.Size(138, 18)
        Me.ckbox_primke.TabIndex = 0
        Me.ckbox_primke.Text = "Kreiranje primki"
        Me.ckbox_primke.UseVisualStyleBackColor = False
        '
        'ckbox_inventure
        '
        Me.ckbox_inventure.AutoSize = True
        Me.ckbox_inventure.Checked = True
        Me.ckbox_inventure.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbox_inventure.Location = New System.Drawing.Point(306, 52)
        Me.ckbox_inventure.Name = "ckbox_inventure"
        Me.ckbox_inventure.Size = New System.Drawing.Size(159, 18)
        Me.ckbox_inventure.TabIndex = 3
        Me.ckbox_inventure.Text = "Kreiranje inventura"
        Me.ckbox_inventure.UseVisualStyleBackColor = False
        '
        'ckbox_izdatnica
        '
        Me.ckbox_izdatnica.AutoSize = True
        Me.ckbox_izdatnica.Checked = True
        Me.ckbox_izdatnica.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbox_izdatnica.Location = New System.Drawing.Point(306, 28)
        Me.ckbox_izdatnica.Name = "ckbox_izdatnica"
        Me.ckbox_izdatnica.Size = New System.Drawing.Size(159, 18)
        Me.ckbox_izdatnica.TabIndex = 1
        Me.ckbox_izdatnica.Text = "Kreiranje izdatnica"
        Me.ckbox_izdatnica.UseVisualStyleBackColor = False
        '
        'num_zpc
        '
        Me.num_zpc.BackColor = System.Drawing.Color.White
        Me.num_zpc.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.num_zpc.ForeColor = System.Drawing.Color.Black
        Me.num_zpc.Location = New System.Drawing.Point(505, 74)
        Me.num_zpc.Name = "num_zpc"
        Me.num_zpc.Size = New System.Drawing.Size(88, 22)
        Me.num_zpc.TabIndex = 6
        Me.num_zpc.Value = New Decimal(New Integer() {20, 0, 0, 0})
        '
        'ckbox_zpc
        '
        Me.ckbox_zpc.AutoSize = True
        Me.ckbox_zpc.Checked = True
        Me.ckbox_zpc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ckbox_zpc.Location = New System.Drawing.Point(306, 76)
        Me.ckbox_zpc.Name = "ckbox_zpc"
        Me.ckbox_zpc.Size = New System.Drawing.Size(194, 18)
        Me.ckbox_zpc.TabIndex = 5
        Me.ckbox_zpc.Text = "Kreiranje ZPC dokumenata"
        Me.ckbox_zpc.UseVisualStyleBackColor = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ckbox_primke)
        Me.GroupBox2.Controls.Add(Me.num_zpc)
        Me.GroupBox2.Controls.Add(Me.ckbox_izdatnica)
        Me.GroupBox2.Controls.Add(Me.ckbox_zpc)
        Me.GroupBox2.Controls.Add(Me.num_izdatnica)
        Me.GroupBox2.Controls.Add(Me.num_inventure)
        Me.GroupBox2.Controls.Add(Me.ckbox_inventure)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 376)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(608, 113)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Postavke generiranja ostalih dokumenata"
        '
        'frm_TestPodaci_GENERATOR_RACUNA_EDIT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(630, 530)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_TestPodaci_GENERATOR_RACUNA_EDIT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Postavke za generiranje računa i ostalih dokumenata"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.NumericUpDown_MaxOdstupanje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Iznos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.num_inventure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_izdatnica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_zpc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker_START As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_END As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown_Iznos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Djelatnici As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Kase As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_R1R2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_NaciniPlacanja As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Narucitelj As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents btn_CANCEL As System.Windows.Forms.Button
    Friend WithEvents btn_OK As System.Windows.Forms.Button
    Friend WithEvents NumericUpDown_MaxOdstupanje As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Popust As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmb_fisk_postotak_prijavljenih_paragon_racuna As System.Windows.Forms.ComboBox
    Friend WithEvents cmb_fisk_postotak_naknadno_prijavljenih_racuna As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txt_oznaka_prostora As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txt_paragon_prefix As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_KombPlacanjePlacanja As System.Windows.Forms.ComboBox
    Friend WithEvents num_inventure As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_izdatnica As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckbox_primke As System.Windows.Forms.CheckBox
    Friend WithEvents ckbox_inventure As System.Windows.Forms.CheckBox
    Friend WithEvents ckbox_izdatnica As System.Windows.Forms.CheckBox
    Friend WithEvents num_zpc As System.Windows.Forms.NumericUpDown
    Friend WithEvents ckbox_zpc As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
End Class
