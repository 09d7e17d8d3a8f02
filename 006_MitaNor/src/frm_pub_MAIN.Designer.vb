<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_pub_MAIN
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_pub_MAIN))
        Me.btn_Sinhronizacija_Artikala = New System.Windows.Forms.Button()
        Me.btn_Dnevno_izvjesce = New System.Windows.Forms.Button()
        Me.btn_EXIT = New System.Windows.Forms.Button()
        Me.btn_Slanje_narudzbenica = New System.Windows.Forms.Button()
        Me.btn_Slanje_primki = New System.Windows.Forms.Button()
        Me.picbox_main = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btn_Test_BluePOS = New System.Windows.Forms.Button()
        Me.btn_Test_Server = New System.Windows.Forms.Button()
        Me.btn_Postavke = New System.Windows.Forms.Button()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.lbl_desc_01 = New System.Windows.Forms.Label()
        Me.lbl_desc_02 = New System.Windows.Forms.Label()
        Me.lbl_desc_03 = New System.Windows.Forms.Label()
        Me.lbl_desc_04 = New System.Windows.Forms.Label()
        Me.lbl_desc_05 = New System.Windows.Forms.Label()
        Me.lbl_desc_06 = New System.Windows.Forms.Label()
        Me.lbl_desc_07 = New System.Windows.Forms.Label()
        Me.lbl_desc_08 = New System.Windows.Forms.Label()
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn_Sinhronizacija_Artikala
        '
        Me.btn_Sinhronizacija_Artikala.BackColor = System.Drawing.Color.Black
        Me.btn_Sinhronizacija_Artikala.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Sinhronizacija_Artikala.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Sinhronizacija_Artikala.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Sinhronizacija_Artikala.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Sinhronizacija_Artikala.Location = New System.Drawing.Point(14, 95)
        Me.btn_Sinhronizacija_Artikala.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Sinhronizacija_Artikala.Name = "btn_Sinhronizacija_Artikala"
        Me.btn_Sinhronizacija_Artikala.Size = New System.Drawing.Size(200, 60)
        Me.btn_Sinhronizacija_Artikala.TabIndex = 2
        Me.btn_Sinhronizacija_Artikala.Text = "SINHRONIZACIJA ARTIKALA (F1)"
        Me.btn_Sinhronizacija_Artikala.UseVisualStyleBackColor = False
        '
        'btn_Dnevno_izvjesce
        '
        Me.btn_Dnevno_izvjesce.BackColor = System.Drawing.Color.Black
        Me.btn_Dnevno_izvjesce.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Dnevno_izvjesce.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Dnevno_izvjesce.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Dnevno_izvjesce.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Dnevno_izvjesce.Location = New System.Drawing.Point(14, 165)
        Me.btn_Dnevno_izvjesce.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Dnevno_izvjesce.Name = "btn_Dnevno_izvjesce"
        Me.btn_Dnevno_izvjesce.Size = New System.Drawing.Size(200, 60)
        Me.btn_Dnevno_izvjesce.TabIndex = 4
        Me.btn_Dnevno_izvjesce.Text = "SLANJE DNEVNOG IZVJEŠTAJA (F3)"
        Me.btn_Dnevno_izvjesce.UseVisualStyleBackColor = False
        '
        'btn_EXIT
        '
        Me.btn_EXIT.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btn_EXIT.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_EXIT.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_EXIT.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_EXIT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btn_EXIT.Location = New System.Drawing.Point(14, 585)
        Me.btn_EXIT.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_EXIT.Name = "btn_EXIT"
        Me.btn_EXIT.Size = New System.Drawing.Size(200, 60)
        Me.btn_EXIT.TabIndex = 16
        Me.btn_EXIT.Text = "IZLAZ (ESC)"
        Me.btn_EXIT.UseVisualStyleBackColor = False
        '
        'btn_Slanje_narudzbenica
        '
        Me.btn_Slanje_narudzbenica.BackColor = System.Drawing.Color.Black
        Me.btn_Slanje_narudzbenica.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Slanje_narudzbenica.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Slanje_narudzbenica.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Slanje_narudzbenica.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Slanje_narudzbenica.Location = New System.Drawing.Point(14, 305)
        Me.btn_Slanje_narudzbenica.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Slanje_narudzbenica.Name = "btn_Slanje_narudzbenica"
        Me.btn_Slanje_narudzbenica.Size = New System.Drawing.Size(200, 60)
        Me.btn_Slanje_narudzbenica.TabIndex = 8
        Me.btn_Slanje_narudzbenica.Text = "SLANJE NARUDŽBENICA (F8)"
        Me.btn_Slanje_narudzbenica.UseVisualStyleBackColor = False
        '
        'btn_Slanje_primki
        '
        Me.btn_Slanje_primki.BackColor = System.Drawing.Color.Black
        Me.btn_Slanje_primki.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Slanje_primki.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Slanje_primki.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Slanje_primki.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.btn_Slanje_primki.Location = New System.Drawing.Point(14, 235)
        Me.btn_Slanje_primki.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Slanje_primki.Name = "btn_Slanje_primki"
        Me.btn_Slanje_primki.Size = New System.Drawing.Size(200, 60)
        Me.btn_Slanje_primki.TabIndex = 6
        Me.btn_Slanje_primki.Text = "SLANJE PRIMKI (F6)"
        Me.btn_Slanje_primki.UseVisualStyleBackColor = False
        '
        'picbox_main
        '
        Me.picbox_main.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picbox_main.Image = CType(resources.GetObject("picbox_main.Image"), System.Drawing.Image)
        Me.picbox_main.Location = New System.Drawing.Point(442, 162)
        Me.picbox_main.Name = "picbox_main"
        Me.picbox_main.Size = New System.Drawing.Size(450, 500)
        Me.picbox_main.TabIndex = 6
        Me.picbox_main.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(725, 1)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(159, 70)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'btn_Test_BluePOS
        '
        Me.btn_Test_BluePOS.BackColor = System.Drawing.Color.Black
        Me.btn_Test_BluePOS.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Test_BluePOS.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Test_BluePOS.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Test_BluePOS.ForeColor = System.Drawing.Color.SteelBlue
        Me.btn_Test_BluePOS.Location = New System.Drawing.Point(14, 375)
        Me.btn_Test_BluePOS.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Test_BluePOS.Name = "btn_Test_BluePOS"
        Me.btn_Test_BluePOS.Size = New System.Drawing.Size(200, 60)
        Me.btn_Test_BluePOS.TabIndex = 10
        Me.btn_Test_BluePOS.Text = "TEST BLUE POS BLAGAJNE (F10)"
        Me.btn_Test_BluePOS.UseVisualStyleBackColor = False
        '
        'btn_Test_Server
        '
        Me.btn_Test_Server.BackColor = System.Drawing.Color.Black
        Me.btn_Test_Server.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Test_Server.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Test_Server.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Test_Server.ForeColor = System.Drawing.Color.SteelBlue
        Me.btn_Test_Server.Location = New System.Drawing.Point(14, 445)
        Me.btn_Test_Server.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Test_Server.Name = "btn_Test_Server"
        Me.btn_Test_Server.Size = New System.Drawing.Size(200, 60)
        Me.btn_Test_Server.TabIndex = 12
        Me.btn_Test_Server.Text = "TEST NA CENTRALNI SUSTAV (F11)"
        Me.btn_Test_Server.UseVisualStyleBackColor = False
        '
        'btn_Postavke
        '
        Me.btn_Postavke.BackColor = System.Drawing.Color.Black
        Me.btn_Postavke.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btn_Postavke.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btn_Postavke.Font = New System.Drawing.Font("Tahoma", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.btn_Postavke.ForeColor = System.Drawing.Color.SteelBlue
        Me.btn_Postavke.Location = New System.Drawing.Point(14, 515)
        Me.btn_Postavke.Margin = New System.Windows.Forms.Padding(5)
        Me.btn_Postavke.Name = "btn_Postavke"
        Me.btn_Postavke.Size = New System.Drawing.Size(200, 60)
        Me.btn_Postavke.TabIndex = 14
        Me.btn_Postavke.Text = "POSTAVKE (F12)"
        Me.btn_Postavke.UseVisualStyleBackColor = False
        '
        'lbl_description
        '
        Me.lbl_description.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_description.AutoEllipsis = True
        Me.lbl_description.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_description.Location = New System.Drawing.Point(2, 52)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(717, 28)
        Me.lbl_description.TabIndex = 1
        Me.lbl_description.Text = "Program za povezivanje Blue POS blagajne sa eksternim sustavima"
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_headline
        '
        Me.lbl_headline.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_headline.Font = New System.Drawing.Font("Tahoma", 24.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_headline.Location = New System.Drawing.Point(2, 9)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(717, 42)
        Me.lbl_headline.TabIndex = 0
        Me.lbl_headline.Text = "BLUE POS EXTERNAL"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_desc_01
        '
        Me.lbl_desc_01.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_desc_01.AutoEllipsis = True
        Me.lbl_desc_01.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_desc_01.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_desc_01.Location = New System.Drawing.Point(240, 95)
        Me.lbl_desc_01.Name = "lbl_desc_01"
        Me.lbl_desc_01.Size = New System.Drawing.Size(188, 60)
        Me.lbl_desc_01.TabIndex = 3
        Me.lbl_desc_01.Text = "Preuzimanje aktualnog cjenika sa centralnog servera."
        Me.lbl_desc_01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_desc_02
        '
        Me.lbl_desc_02.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_desc_02.AutoEllipsis = True
        Me.lbl_desc_02.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_desc_02.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_desc_02.Location = New System.Drawing.Point(239, 165)
        Me.lbl_desc_02.Name = "lbl_desc_02"
        Me.lbl_desc_02.Size = New System.Drawing.Size(188, 60)
        Me.lbl_desc_02.TabIndex = 5
        Me.lbl_desc_02.Text = "Slanje izvještaja prodanih artikala na centralni server."
        Me.lbl_desc_02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_desc_03
        '
        Me.lbl_desc_03.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_desc_03.AutoEllipsis = True
        Me.lbl_desc_03.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_desc_03.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_desc_03.Location = New System.Drawing.Point(239, 235)
        Me.lbl_desc_03.Name = "lbl_desc_03"
        Me.lbl_desc_03.Size = New System.Drawing.Size(188, 60)
        Me.lbl_desc_03.TabIndex = 7
        Me.lbl_desc_03.Text = "Slanje primki na centralni server."
        Me.lbl_desc_03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_desc_04
        '
        Me.lbl_desc_04.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_desc_04.AutoEllipsis = True
        Me.lbl_desc_04.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_desc_04.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_desc_04.Location = New System.Drawing.Point(239, 305)
        Me.lbl_desc_04.Name = "lbl_desc_04"
        Me.lbl_desc_04.Size = New System.Drawing.Size(188, 60)
        Me.lbl_desc_04.TabIndex = 9
        Me.lbl_desc_04.Text = "Slanje narudžbenica na centralni server."
        Me.lbl_desc_04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_desc_05
        '
        Me.lbl_desc_05.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_desc_05.AutoEllipsis = True
        Me.lbl_desc_05.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_desc_05.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_desc_05.Location = New System.Drawing.Point(239, 375)
        Me.lbl_desc_05.Name = "lbl_desc_05"
        Me.lbl_desc_05.Size = New System.Drawing.Size(188, 60)
        Me.lbl_desc_05.TabIndex = 11
        Me.lbl_desc_05.Text = "Testiranje veze sa Blue POS bazom podataka."
        Me.lbl_desc_05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_desc_06
        '
        Me.lbl_desc_06.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_desc_06.AutoEllipsis = True
        Me.lbl_desc_06.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_desc_06.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_desc_06.Location = New System.Drawing.Point(239, 445)
        Me.lbl_desc_06.Name = "lbl_desc_06"
        Me.lbl_desc_06.Size = New System.Drawing.Size(188, 60)
        Me.lbl_desc_06.TabIndex = 13
        Me.lbl_desc_06.Text = "Testiranje veze sa centralnom bazom podataka."
        Me.lbl_desc_06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_desc_07
        '
        Me.lbl_desc_07.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_desc_07.AutoEllipsis = True
        Me.lbl_desc_07.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_desc_07.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_desc_07.Location = New System.Drawing.Point(239, 515)
        Me.lbl_desc_07.Name = "lbl_desc_07"
        Me.lbl_desc_07.Size = New System.Drawing.Size(188, 60)
        Me.lbl_desc_07.TabIndex = 15
        Me.lbl_desc_07.Text = "Postavke rada Blue POS External programa."
        Me.lbl_desc_07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_desc_08
        '
        Me.lbl_desc_08.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_desc_08.AutoEllipsis = True
        Me.lbl_desc_08.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_desc_08.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lbl_desc_08.Location = New System.Drawing.Point(239, 585)
        Me.lbl_desc_08.Name = "lbl_desc_08"
        Me.lbl_desc_08.Size = New System.Drawing.Size(188, 60)
        Me.lbl_desc_08.TabIndex = 17
        Me.lbl_desc_08.Text = "Izlaz iz Blue POS External programa."
        Me.lbl_desc_08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm_pub_MAIN
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer), CType(CType(16, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(892, 662)
        Me.Controls.Add(Me.lbl_desc_08)
        Me.Controls.Add(Me.lbl_desc_07)
        Me.Controls.Add(Me.lbl_desc_06)
        Me.Controls.Add(Me.lbl_desc_05)
        Me.Controls.Add(Me.lbl_desc_04)
        Me.Controls.Add(Me.lbl_desc_03)
        Me.Controls.Add(Me.lbl_desc_02)
        Me.Controls.Add(Me.lbl_desc_01)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.btn_Postavke)
        Me.Controls.Add(Me.btn_Test_Server)
        Me.Controls.Add(Me.btn_Test_BluePOS)
        Me.Controls.Add(Me.picbox_main)
        Me.Controls.Add(Me.btn_Slanje_narudzbenica)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.btn_Slanje_primki)
        Me.Controls.Add(Me.btn_EXIT)
        Me.Controls.Add(Me.btn_Dnevno_izvjesce)
        Me.Controls.Add(Me.btn_Sinhronizacija_Artikala)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MinimumSize = New System.Drawing.Size(900, 700)
        Me.Name = "frm_pub_MAIN"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Blue POS External v 1.0"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btn_Sinhronizacija_Artikala As System.Windows.Forms.Button
    Friend WithEvents btn_Dnevno_izvjesce As System.Windows.Forms.Button
    Friend WithEvents btn_EXIT As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents picbox_main As System.Windows.Forms.PictureBox
    Friend WithEvents btn_Slanje_narudzbenica As System.Windows.Forms.Button
    Friend WithEvents btn_Slanje_primki As System.Windows.Forms.Button
    Friend WithEvents btn_Test_BluePOS As System.Windows.Forms.Button
    Friend WithEvents btn_Test_Server As System.Windows.Forms.Button
    Friend WithEvents btn_Postavke As System.Windows.Forms.Button
    Friend WithEvents lbl_description As System.Windows.Forms.Label
    Friend WithEvents lbl_headline As System.Windows.Forms.Label
    Friend WithEvents lbl_desc_01 As System.Windows.Forms.Label
    Friend WithEvents lbl_desc_02 As System.Windows.Forms.Label
    Friend WithEvents lbl_desc_03 As System.Windows.Forms.Label
    Friend WithEvents lbl_desc_04 As System.Windows.Forms.Label
    Friend WithEvents lbl_desc_05 As System.Windows.Forms.Label
    Friend WithEvents lbl_desc_06 As System.Windows.Forms.Label
    Friend WithEvents lbl_desc_07 As System.Windows.Forms.Label
    Friend WithEvents lbl_desc_08 As System.Windows.Forms.Label

End Class
