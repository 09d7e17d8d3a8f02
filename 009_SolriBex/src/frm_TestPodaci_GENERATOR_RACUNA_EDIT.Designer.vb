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
        Dim DataGridViewCellStyle_Artikli_1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle_Artikli_2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle_Artikli_3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle_Artikli_4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle_Artikli_5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle_Artikli_6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TestPodaci_GENERATOR_RACUNA_EDIT))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DateTimePicker_START = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker_END = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView_ArtikliList_1 = New System.Windows.Forms.DataGridView()
        Me.TabControlMain = New System.Windows.Forms.TabControl()
        Me.TabPage_Article_1 = New System.Windows.Forms.TabPage()
        Me.TabPage_Article_2 = New System.Windows.Forms.TabPage()
        Me.DataGridView_ArtikliList_2 = New System.Windows.Forms.DataGridView()
        Me.TabPage_Article_3 = New System.Windows.Forms.TabPage()
        Me.DataGridView_ArtikliList_3 = New System.Windows.Forms.DataGridView()
        Me.TabPage_Article_4 = New System.Windows.Forms.TabPage()
        Me.DataGridView_ArtikliList_4 = New System.Windows.Forms.DataGridView()
        Me.TabPage_Article_5 = New System.Windows.Forms.TabPage()
        Me.DataGridView_ArtikliList_5 = New System.Windows.Forms.DataGridView()
        Me.TabPage_Article_6 = New System.Windows.Forms.TabPage()
        Me.DataGridView_ArtikliList_6 = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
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
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ComboBox_NaciniPlacanja = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Narucitelj = New System.Windows.Forms.ComboBox()
        Me.ComboBox_R1R2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Kase = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Stolovi = New System.Windows.Forms.ComboBox()
        Me.ComboBox_Konobari = New System.Windows.Forms.ComboBox()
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
        CType(Me.DataGridView_ArtikliList_1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControlMain.SuspendLayout()
        Me.TabPage_Article_1.SuspendLayout()
        Me.TabPage_Article_2.SuspendLayout()
        CType(Me.DataGridView_ArtikliList_2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Article_3.SuspendLayout()
        CType(Me.DataGridView_ArtikliList_3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Article_4.SuspendLayout()
        CType(Me.DataGridView_ArtikliList_4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Article_5.SuspendLayout()
        CType(Me.DataGridView_ArtikliList_5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_Article_6.SuspendLayout()
        CType(Me.DataGridView_ArtikliList_6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.NumericUpDown_MaxOdstupanje, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericUpDown_Iznos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(9, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 16)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Od:"
        '
        'DateTimePicker_START
        '
        Me.DateTimePicker_START.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DateTimePicker_START.Location = New System.Drawing.Point(38, 25)
        Me.DateTimePicker_START.Name = "DateTimePicker_START"
        Me.DateTimePicker_START.Size = New System.Drawing.Size(265, 29)
        Me.DateTimePicker_START.TabIndex = 1
        '
        'DateTimePicker_END
        '
        Me.DateTimePicker_END.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.DateTimePicker_END.Location = New System.Drawing.Point(38, 60)
        Me.DateTimePicker_END.Name = "DateTimePicker_END"
        Me.DateTimePicker_END.Size = New System.Drawing.Size(265, 29)
        Me.DateTimePicker_END.TabIndex = 3
        '
        'DataGridView_ArtikliList_1
        '
        Me.DataGridView_ArtikliList_1.AllowUserToAddRows = False
        Me.DataGridView_ArtikliList_1.AllowUserToResizeRows = False
        Me.DataGridView_ArtikliList_1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_Artikli_1.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle_Artikli_1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle_Artikli_1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle_Artikli_1.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_ArtikliList_1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_Artikli_1
        Me.DataGridView_ArtikliList_1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_ArtikliList_1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_ArtikliList_1.GridColor = System.Drawing.Color.DimGray
        Me.DataGridView_ArtikliList_1.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_ArtikliList_1.Name = "DataGridView_ArtikliList_1"
        Me.DataGridView_ArtikliList_1.RowHeadersVisible = False
        Me.DataGridView_ArtikliList_1.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_1.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_1.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_1.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_1.Size = New System.Drawing.Size(490, 317)
        Me.DataGridView_ArtikliList_1.TabIndex = 0
        '
        'TabControlMain
        '
        Me.TabControlMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControlMain.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.TabControlMain.Controls.Add(Me.TabPage_Article_1)
        Me.TabControlMain.Controls.Add(Me.TabPage_Article_2)
        Me.TabControlMain.Controls.Add(Me.TabPage_Article_3)
        Me.TabControlMain.Controls.Add(Me.TabPage_Article_4)
        Me.TabControlMain.Controls.Add(Me.TabPage_Article_5)
        Me.TabControlMain.Controls.Add(Me.TabPage_Article_6)
        Me.TabControlMain.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TabControlMain.Location = New System.Drawing.Point(3, 16)
        Me.TabControlMain.Multiline = True
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.SelectedIndex = 0
        Me.TabControlMain.Size = New System.Drawing.Size(498, 372)
        Me.TabControlMain.TabIndex = 0
        '
        'TabPage_Article_1
        '
        Me.TabPage_Article_1.BackColor = System.Drawing.Color.SteelBlue
        Me.TabPage_Article_1.Controls.Add(Me.DataGridView_ArtikliList_1)
        Me.TabPage_Article_1.Location = New System.Drawing.Point(4, 51)
        Me.TabPage_Article_1.Name = "TabPage_Article_1"
        Me.TabPage_Article_1.Size = New System.Drawing.Size(490, 317)
        Me.TabPage_Article_1.TabIndex = 0
        Me.TabPage_Article_1.Text = "Artikal(90%) - 23"
        Me.TabPage_Article_1.UseVisualStyleBackColor = True
        '
        'TabPage_Article_2
        '
        Me.TabPage_Article_2.BackColor = System.Drawing.Color.SteelBlue
        Me.TabPage_Article_2.Controls.Add(Me.DataGridView_ArtikliList_2)
        Me.TabPage_Article_2.Location = New System.Drawing.Point(4, 51)
        Me.TabPage_Article_2.Name = "TabPage_Article_2"
        Me.TabPage_Article_2.Size = New System.Drawing.Size(490, 317)
        Me.TabPage_Article_2.TabIndex = 1
        Me.TabPage_Article_2.Text = "Artikal (80%) - 56"
        Me.TabPage_Article_2.UseVisualStyleBackColor = True
        '
        'DataGridView_ArtikliList_2
        '
        Me.DataGridView_ArtikliList_2.AllowUserToAddRows = False
        Me.DataGridView_ArtikliList_2.AllowUserToResizeRows = False
        Me.DataGridView_ArtikliList_2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_Artikli_2.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle_Artikli_2.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle_Artikli_2.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle_Artikli_2.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_ArtikliList_2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_Artikli_2
        Me.DataGridView_ArtikliList_2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_ArtikliList_2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_ArtikliList_2.GridColor = System.Drawing.Color.DimGray
        Me.DataGridView_ArtikliList_2.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_ArtikliList_2.Name = "DataGridView_ArtikliList_2"
        Me.DataGridView_ArtikliList_2.RowHeadersVisible = False
        Me.DataGridView_ArtikliList_2.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_2.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_2.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_2.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_2.Size = New System.Drawing.Size(490, 317)
        Me.DataGridView_ArtikliList_2.TabIndex = 5
        '
        'TabPage_Article_3
        '
        Me.TabPage_Article_3.BackColor = System.Drawing.Color.SteelBlue
        Me.TabPage_Article_3.Controls.Add(Me.DataGridView_ArtikliList_3)
        Me.TabPage_Article_3.Location = New System.Drawing.Point(4, 51)
        Me.TabPage_Article_3.Name = "TabPage_Article_3"
        Me.TabPage_Article_3.Size = New System.Drawing.Size(490, 317)
        Me.TabPage_Article_3.TabIndex = 2
        Me.TabPage_Article_3.Text = "Artikal (70%) - 23"
        Me.TabPage_Article_3.UseVisualStyleBackColor = True
        '
        'DataGridView_ArtikliList_3
        '
        Me.DataGridView_ArtikliList_3.AllowUserToAddRows = False
        Me.DataGridView_ArtikliList_3.AllowUserToResizeRows = False
        Me.DataGridView_ArtikliList_3.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_Artikli_3.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle_Artikli_3.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle_Artikli_3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle_Artikli_3.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_ArtikliList_3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_Artikli_3
        Me.DataGridView_ArtikliList_3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_ArtikliList_3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_ArtikliList_3.GridColor = System.Drawing.Color.DimGray
        Me.DataGridView_ArtikliList_3.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_ArtikliList_3.Name = "DataGridView_ArtikliList_3"
        Me.DataGridView_ArtikliList_3.RowHeadersVisible = False
        Me.DataGridView_ArtikliList_3.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_3.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_3.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_3.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_3.Size = New System.Drawing.Size(490, 317)
        Me.DataGridView_ArtikliList_3.TabIndex = 5
        '
        'TabPage_Article_4
        '
        Me.TabPage_Article_4.BackColor = System.Drawing.Color.SteelBlue
        Me.TabPage_Article_4.Controls.Add(Me.DataGridView_ArtikliList_4)
        Me.TabPage_Article_4.Location = New System.Drawing.Point(4, 51)
        Me.TabPage_Article_4.Name = "TabPage_Article_4"
        Me.TabPage_Article_4.Size = New System.Drawing.Size(490, 317)
        Me.TabPage_Article_4.TabIndex = 3
        Me.TabPage_Article_4.Text = "Artikal (60%) - 34"
        Me.TabPage_Article_4.UseVisualStyleBackColor = True
        '
        'DataGridView_ArtikliList_4
        '
        Me.DataGridView_ArtikliList_4.AllowUserToAddRows = False
        Me.DataGridView_ArtikliList_4.AllowUserToResizeRows = False
        Me.DataGridView_ArtikliList_4.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_Artikli_4.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle_Artikli_4.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle_Artikli_4.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle_Artikli_4.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_ArtikliList_4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_Artikli_4
        Me.DataGridView_ArtikliList_4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_ArtikliList_4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_ArtikliList_4.GridColor = System.Drawing.Color.DimGray
        Me.DataGridView_ArtikliList_4.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_ArtikliList_4.Name = "DataGridView_ArtikliList_4"
        Me.DataGridView_ArtikliList_4.RowHeadersVisible = False
        Me.DataGridView_ArtikliList_4.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_4.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_4.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_4.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_4.Size = New System.Drawing.Size(490, 317)
        Me.DataGridView_ArtikliList_4.TabIndex = 5
        '
        'TabPage_Article_5
        '
        Me.TabPage_Article_5.BackColor = System.Drawing.Color.SteelBlue
        Me.TabPage_Article_5.Controls.Add(Me.DataGridView_ArtikliList_5)
        Me.TabPage_Article_5.Location = New System.Drawing.Point(4, 51)
        Me.TabPage_Article_5.Name = "TabPage_Article_5"
        Me.TabPage_Article_5.Size = New System.Drawing.Size(490, 317)
        Me.TabPage_Article_5.TabIndex = 4
        Me.TabPage_Article_5.Text = "Artikal (50%) - 54"
        Me.TabPage_Article_5.UseVisualStyleBackColor = True
        '
        'DataGridView_ArtikliList_5
        '
        Me.DataGridView_ArtikliList_5.AllowUserToAddRows = False
        Me.DataGridView_ArtikliList_5.AllowUserToResizeRows = False
        Me.DataGridView_ArtikliList_5.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_Artikli_5.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle_Artikli_5.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle_Artikli_5.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle_Artikli_5.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_ArtikliList_5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_Artikli_5
        Me.DataGridView_ArtikliList_5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_ArtikliList_5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_ArtikliList_5.GridColor = System.Drawing.Color.DimGray
        Me.DataGridView_ArtikliList_5.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_ArtikliList_5.Name = "DataGridView_ArtikliList_5"
        Me.DataGridView_ArtikliList_5.RowHeadersVisible = False
        Me.DataGridView_ArtikliList_5.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_5.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_5.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_5.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_5.Size = New System.Drawing.Size(490, 317)
        Me.DataGridView_ArtikliList_5.TabIndex = 5
        '
        'TabPage_Article_6
        '
        Me.TabPage_Article_6.BackColor = System.Drawing.Color.SteelBlue
        Me.TabPage_Article_6.Controls.Add(Me.DataGridView_ArtikliList_6)
        Me.TabPage_Article_6.Location = New System.Drawing.Point(4, 51)
        Me.TabPage_Article_6.Name = "TabPage_Article_6"
        Me.TabPage_Article_6.Size = New System.Drawing.Size(490, 317)
        Me.TabPage_Article_6.TabIndex = 5
        Me.TabPage_Article_6.Text = "Artikal (40%) -34"
        Me.TabPage_Article_6.UseVisualStyleBackColor = True
        '
        'DataGridView_ArtikliList_6
        '
        Me.DataGridView_ArtikliList_6.AllowUserToAddRows = False
        Me.DataGridView_ArtikliList_6.AllowUserToResizeRows = False
        Me.DataGridView_ArtikliList_6.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle_Artikli_6.BackColor = System.Drawing.Color.Black
        DataGridViewCellStyle_Artikli_6.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        DataGridViewCellStyle_Artikli_6.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        DataGridViewCellStyle_Artikli_6.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle_Artikli_6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView_ArtikliList_6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle_Artikli_6
        Me.DataGridView_ArtikliList_6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView_ArtikliList_6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView_ArtikliList_6.GridColor = System.Drawing.Color.DimGray
        Me.DataGridView_ArtikliList_6.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView_ArtikliList_6.Name = "DataGridView_ArtikliList_6"
        Me.DataGridView_ArtikliList_6.RowHeadersVisible = False
        Me.DataGridView_ArtikliList_6.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_6.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_6.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.Maroon
        Me.DataGridView_ArtikliList_6.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView_ArtikliList_6.Size = New System.Drawing.Size(490, 317)
        Me.DataGridView_ArtikliList_6.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_START)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker_END)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(520, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(314, 103)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Vremenski interval i nadnevci"
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(9, 71)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(28, 16)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Do:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TabControlMain)
        Me.GroupBox2.Location = New System.Drawing.Point(8, 77)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(504, 393)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Podaci o artiklu"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.NumericUpDown_MaxOdstupanje)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.NumericUpDown_Iznos)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(504, 67)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Podaci o iznosima"
        '
        'NumericUpDown_MaxOdstupanje
        '
        Me.NumericUpDown_MaxOdstupanje.BackColor = System.Drawing.Color.White
        Me.NumericUpDown_MaxOdstupanje.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown_MaxOdstupanje.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_MaxOdstupanje.Location = New System.Drawing.Point(371, 28)
        Me.NumericUpDown_MaxOdstupanje.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown_MaxOdstupanje.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown_MaxOdstupanje.Name = "NumericUpDown_MaxOdstupanje"
        Me.NumericUpDown_MaxOdstupanje.Size = New System.Drawing.Size(116, 29)
        Me.NumericUpDown_MaxOdstupanje.TabIndex = 3
        Me.NumericUpDown_MaxOdstupanje.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(217, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 33)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Max. odstupanje:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'NumericUpDown_Iznos
        '
        Me.NumericUpDown_Iznos.BackColor = System.Drawing.Color.White
        Me.NumericUpDown_Iznos.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.NumericUpDown_Iznos.ForeColor = System.Drawing.Color.Black
        Me.NumericUpDown_Iznos.Location = New System.Drawing.Point(71, 28)
        Me.NumericUpDown_Iznos.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown_Iznos.Minimum = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown_Iznos.Name = "NumericUpDown_Iznos"
        Me.NumericUpDown_Iznos.Size = New System.Drawing.Size(140, 29)
        Me.NumericUpDown_Iznos.TabIndex = 1
        Me.NumericUpDown_Iznos.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(11, 28)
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
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.ComboBox_NaciniPlacanja)
        Me.GroupBox4.Controls.Add(Me.ComboBox_Narucitelj)
        Me.GroupBox4.Controls.Add(Me.ComboBox_R1R2)
        Me.GroupBox4.Controls.Add(Me.ComboBox_Kase)
        Me.GroupBox4.Controls.Add(Me.ComboBox_Stolovi)
        Me.GroupBox4.Controls.Add(Me.ComboBox_Konobari)
        Me.GroupBox4.Location = New System.Drawing.Point(520, 112)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(314, 209)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ostali podaci"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(70, 42)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(238, 20)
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
        Me.ComboBox_KombPlacanjePlacanja.Location = New System.Drawing.Point(6, 42)
        Me.ComboBox_KombPlacanjePlacanja.Name = "ComboBox_KombPlacanjePlacanja"
        Me.ComboBox_KombPlacanjePlacanja.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_KombPlacanjePlacanja.TabIndex = 2
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(70, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(238, 20)
        Me.Label6.TabIndex = 15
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
        Me.ComboBox_Popust.Location = New System.Drawing.Point(6, 180)
        Me.ComboBox_Popust.Name = "ComboBox_Popust"
        Me.ComboBox_Popust.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_Popust.TabIndex = 14
        '
        'Label25
        '
        Me.Label25.Location = New System.Drawing.Point(70, 157)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(238, 20)
        Me.Label25.TabIndex = 13
        Me.Label25.Text = "Naručitelj na virmanski račun."
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Location = New System.Drawing.Point(70, 134)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(238, 20)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = "Izd. R računa (20% računa)."
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(70, 111)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(238, 20)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "Korištenje kasa."
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(70, 88)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(238, 20)
        Me.Label22.TabIndex = 7
        Me.Label22.Text = "Korištenje stolova."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(70, 65)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(238, 20)
        Me.Label21.TabIndex = 5
        Me.Label21.Text = "Korištenje konobara."
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(70, 19)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(238, 20)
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
        Me.ComboBox_NaciniPlacanja.Location = New System.Drawing.Point(6, 19)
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
        Me.ComboBox_Narucitelj.Location = New System.Drawing.Point(6, 157)
        Me.ComboBox_Narucitelj.Name = "ComboBox_Narucitelj"
        Me.ComboBox_Narucitelj.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_Narucitelj.TabIndex = 12
        '
        'ComboBox_R1R2
        '
        Me.ComboBox_R1R2.BackColor = System.Drawing.Color.White
        Me.ComboBox_R1R2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_R1R2.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_R1R2.FormattingEnabled = True
        Me.ComboBox_R1R2.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_R1R2.Location = New System.Drawing.Point(6, 134)
        Me.ComboBox_R1R2.Name = "ComboBox_R1R2"
        Me.ComboBox_R1R2.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_R1R2.TabIndex = 10
        '
        'ComboBox_Kase
        '
        Me.ComboBox_Kase.BackColor = System.Drawing.Color.White
        Me.ComboBox_Kase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Kase.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Kase.FormattingEnabled = True
        Me.ComboBox_Kase.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_Kase.Location = New System.Drawing.Point(6, 111)
        Me.ComboBox_Kase.Name = "ComboBox_Kase"
        Me.ComboBox_Kase.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_Kase.TabIndex = 8
        '
        'ComboBox_Stolovi
        '
        Me.ComboBox_Stolovi.BackColor = System.Drawing.Color.White
        Me.ComboBox_Stolovi.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Stolovi.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Stolovi.FormattingEnabled = True
        Me.ComboBox_Stolovi.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_Stolovi.Location = New System.Drawing.Point(6, 88)
        Me.ComboBox_Stolovi.Name = "ComboBox_Stolovi"
        Me.ComboBox_Stolovi.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_Stolovi.TabIndex = 6
        '
        'ComboBox_Konobari
        '
        Me.ComboBox_Konobari.BackColor = System.Drawing.Color.White
        Me.ComboBox_Konobari.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox_Konobari.ForeColor = System.Drawing.Color.Black
        Me.ComboBox_Konobari.FormattingEnabled = True
        Me.ComboBox_Konobari.Items.AddRange(New Object() {"DA", "NE"})
        Me.ComboBox_Konobari.Location = New System.Drawing.Point(6, 65)
        Me.ComboBox_Konobari.Name = "ComboBox_Konobari"
        Me.ComboBox_Konobari.Size = New System.Drawing.Size(61, 22)
        Me.ComboBox_Konobari.TabIndex = 4
        '
        'btn_CANCEL
        '
        Me.btn_CANCEL.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_CANCEL.ForeColor = System.Drawing.Color.White
        Me.btn_CANCEL.Location = New System.Drawing.Point(759, 478)
        Me.btn_CANCEL.Name = "btn_CANCEL"
        Me.btn_CANCEL.Size = New System.Drawing.Size(75, 23)
        Me.btn_CANCEL.TabIndex = 6
        Me.btn_CANCEL.Text = "Odustani"
        Me.btn_CANCEL.UseVisualStyleBackColor = False
        '
        'btn_OK
        '
        Me.btn_OK.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_OK.ForeColor = System.Drawing.Color.White
        Me.btn_OK.Location = New System.Drawing.Point(663, 478)
        Me.btn_OK.Margin = New System.Windows.Forms.Padding(4)
        Me.btn_OK.Name = "btn_OK"
        Me.btn_OK.Size = New System.Drawing.Size(75, 23)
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
        Me.GroupBox5.Location = New System.Drawing.Point(520, 327)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(314, 143)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Fiskalizacija"
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(8, 115)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(197, 20)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Prefix paragon računa:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txt_paragon_prefix
        '
        Me.txt_paragon_prefix.Location = New System.Drawing.Point(211, 115)
        Me.txt_paragon_prefix.MaxLength = 40
        Me.txt_paragon_prefix.Name = "txt_paragon_prefix"
        Me.txt_paragon_prefix.Size = New System.Drawing.Size(92, 20)
        Me.txt_paragon_prefix.TabIndex = 9
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(8, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(197, 20)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Oznaka poslovnog prostora"
        '
        'txt_oznaka_prostora
        '
        Me.txt_oznaka_prostora.Location = New System.Drawing.Point(211, 92)
        Me.txt_oznaka_prostora.MaxLength = 40
        Me.txt_oznaka_prostora.Name = "txt_oznaka_prostora"
        Me.txt_oznaka_prostora.Size = New System.Drawing.Size(92, 20)
        Me.txt_oznaka_prostora.TabIndex = 7
        '
        'cmb_fisk_postotak_prijavljenih_paragon_racuna
        '
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.BackColor = System.Drawing.Color.White
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.ForeColor = System.Drawing.Color.Black
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.FormattingEnabled = True
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "25", "30", "50", "80", "100"})
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.Location = New System.Drawing.Point(248, 59)
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.Name = "cmb_fisk_postotak_prijavljenih_paragon_racuna"
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.Size = New System.Drawing.Size(55, 22)
        Me.cmb_fisk_postotak_prijavljenih_paragon_racuna.TabIndex = 5
        '
        'cmb_fisk_postotak_naknadno_prijavljenih_racuna
        '
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.BackColor = System.Drawing.Color.White
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.ForeColor = System.Drawing.Color.Black
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.FormattingEnabled = True
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.Items.AddRange(New Object() {"0", "5", "10", "15", "20", "25", "30", "50", "80", "100"})
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.Location = New System.Drawing.Point(248, 26)
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.Name = "cmb_fisk_postotak_naknadno_prijavljenih_racuna"
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.Size = New System.Drawing.Size(55, 22)
        Me.cmb_fisk_postotak_naknadno_prijavljenih_racuna.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(8, 61)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(234, 20)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Postotak prij. paragon računa:"
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(8, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(234, 20)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Postotak naknadno prij. računa:"
        '
        'frm_TestPodaci_GENERATOR_RACUNA_EDIT
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(840, 506)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btn_CANCEL)
        Me.Controls.Add(Me.btn_OK)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_TestPodaci_GENERATOR_RACUNA_EDIT"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Postavke za generiranje računa"
        CType(Me.DataGridView_ArtikliList_1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControlMain.ResumeLayout(False)
        Me.TabPage_Article_1.ResumeLayout(False)
        Me.TabPage_Article_2.ResumeLayout(False)
        CType(Me.DataGridView_ArtikliList_2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Article_3.ResumeLayout(False)
        CType(Me.DataGridView_ArtikliList_3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Article_4.ResumeLayout(False)
        CType(Me.DataGridView_ArtikliList_4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Article_5.ResumeLayout(False)
        CType(Me.DataGridView_ArtikliList_5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_Article_6.ResumeLayout(False)
        CType(Me.DataGridView_ArtikliList_6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.NumericUpDown_MaxOdstupanje, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericUpDown_Iznos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker_START As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker_END As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridView_ArtikliList_1 As System.Windows.Forms.DataGridView
    Friend WithEvents TabControlMain As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Article_1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Article_2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Article_3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Article_4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Article_5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_Article_6 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView_ArtikliList_2 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView_ArtikliList_3 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView_ArtikliList_4 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView_ArtikliList_5 As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridView_ArtikliList_6 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents NumericUpDown_Iznos As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_Konobari As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Kase As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Stolovi As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_R1R2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents ComboBox_NaciniPlacanja As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox_Narucitelj As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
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
End Class
