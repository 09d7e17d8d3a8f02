Partial Class frm_TestPodaci_BAZA_STANDARD
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_TestPodaci_BAZA_STANDARD))
        Me.ProgressBarMain = New System.Windows.Forms.ProgressBar()
        Me.btn_START = New System.Windows.Forms.Button()
        Me.btn_EXIT = New System.Windows.Forms.Button()
        Me.lbl_progress_main = New System.Windows.Forms.Label()
        Me.lbl_progress_percent = New System.Windows.Forms.Label()
        Me.bw_main = New System.ComponentModel.BackgroundWorker()
        Me.lbl_progress_header = New System.Windows.Forms.Label()
        Me.btn_cancel = New System.Windows.Forms.Button()
        Me.Label_header = New System.Windows.Forms.Label()
        Me.lbl_stat_KASE = New System.Windows.Forms.Label()
        Me.lbl_stat_GRUPE_PDV = New System.Windows.Forms.Label()
        Me.lbl_stat_GRUPE_ARTIKALA = New System.Windows.Forms.Label()
        Me.lbl_stat_GRUPE_PNP = New System.Windows.Forms.Label()
        Me.lbl_stat_UDALJENE_LOK = New System.Windows.Forms.Label()
        Me.lbl_stat_LOK_ISPORUKE = New System.Windows.Forms.Label()
        Me.lbl_stat_GRUPE_TOUCH = New System.Windows.Forms.Label()
        Me.lbl_stat_GRUPE_SIROVINA = New System.Windows.Forms.Label()
        Me.lbl_stat_SIROVINE = New System.Windows.Forms.Label()
        Me.lbl_stat_ARTIKLI = New System.Windows.Forms.Label()
        Me.lbl_stat_STOLOVI = New System.Windows.Forms.Label()
        Me.lbl_stat_OSOBE = New System.Windows.Forms.Label()
        Me.lbl_stat_DOBAVLJACI = New System.Windows.Forms.Label()
        Me.lbl_stat_TVRTKE = New System.Windows.Forms.Label()
        Me.lbl_stat_KONOBARI = New System.Windows.Forms.Label()
        Me.lbl_stat_TERASE = New System.Windows.Forms.Label()
        Me.lbl_stat_NAPOMENE_ARTIKLI = New System.Windows.Forms.Label()
        Me.lbl_stat_NAPOMENE = New System.Windows.Forms.Label()
        Me.lbl_stat_TOUCH_ARTIKLI = New System.Windows.Forms.Label()
        Me.lbl_stat_NORMATIVI = New System.Windows.Forms.Label()
        Me.lbl_progress_STAT = New System.Windows.Forms.Label()
        Me.lbl_description = New System.Windows.Forms.Label()
        Me.lbl_stat_NARUDZBE_SLIJEDOVI = New System.Windows.Forms.Label()
        Me.lbl_stat_SMJENE = New System.Windows.Forms.Label()
        Me.lbl_headline = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'ProgressBarMain
        '
        Me.ProgressBarMain.ForeColor = System.Drawing.Color.SteelBlue
        Me.ProgressBarMain.Location = New System.Drawing.Point(7, 391)
        Me.ProgressBarMain.Name = "ProgressBarMain"
        Me.ProgressBarMain.Size = New System.Drawing.Size(530, 23)
        Me.ProgressBarMain.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBarMain.TabIndex = 28
        Me.ProgressBarMain.Value = 67
        '
        'btn_START
        '
        Me.btn_START.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_START.ForeColor = System.Drawing.Color.White
        Me.btn_START.Location = New System.Drawing.Point(354, 423)
        Me.btn_START.Name = "btn_START"
        Me.btn_START.Size = New System.Drawing.Size(75, 23)
        Me.btn_START.TabIndex = 29
        Me.btn_START.Text = "START"
        Me.btn_START.UseVisualStyleBackColor = False
        '
        'btn_EXIT
        '
        Me.btn_EXIT.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_EXIT.ForeColor = System.Drawing.Color.White
        Me.btn_EXIT.Location = New System.Drawing.Point(462, 423)
        Me.btn_EXIT.Name = "btn_EXIT"
        Me.btn_EXIT.Size = New System.Drawing.Size(75, 23)
        Me.btn_EXIT.TabIndex = 31
        Me.btn_EXIT.Text = "Izlaz"
        Me.btn_EXIT.UseVisualStyleBackColor = False
        '
        'lbl_progress_main
        '
        Me.lbl_progress_main.AutoEllipsis = True
        Me.lbl_progress_main.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_main.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_progress_main.Location = New System.Drawing.Point(8, 362)
        Me.lbl_progress_main.Name = "lbl_progress_main"
        Me.lbl_progress_main.Size = New System.Drawing.Size(406, 26)
        Me.lbl_progress_main.TabIndex = 26
        Me.lbl_progress_main.Text = "Label1"
        Me.lbl_progress_main.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_progress_percent
        '
        Me.lbl_progress_percent.AutoEllipsis = True
        Me.lbl_progress_percent.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_percent.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_progress_percent.Location = New System.Drawing.Point(416, 362)
        Me.lbl_progress_percent.Name = "lbl_progress_percent"
        Me.lbl_progress_percent.Size = New System.Drawing.Size(121, 26)
        Me.lbl_progress_percent.TabIndex = 27
        Me.lbl_progress_percent.Text = "3456/7896"
        Me.lbl_progress_percent.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_progress_header
        '
        Me.lbl_progress_header.AutoEllipsis = True
        Me.lbl_progress_header.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_header.ForeColor = System.Drawing.Color.Black
        Me.lbl_progress_header.Location = New System.Drawing.Point(8, 328)
        Me.lbl_progress_header.Name = "lbl_progress_header"
        Me.lbl_progress_header.Size = New System.Drawing.Size(529, 30)
        Me.lbl_progress_header.TabIndex = 25
        Me.lbl_progress_header.Text = "Label1"
        Me.lbl_progress_header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btn_cancel
        '
        Me.btn_cancel.BackColor = System.Drawing.Color.SteelBlue
        Me.btn_cancel.ForeColor = System.Drawing.Color.White
        Me.btn_cancel.Location = New System.Drawing.Point(435, 423)
        Me.btn_cancel.Name = "btn_cancel"
        Me.btn_cancel.Size = New System.Drawing.Size(102, 23)
        Me.btn_cancel.TabIndex = 30
        Me.btn_cancel.Text = "ODUSTANI"
        Me.btn_cancel.UseVisualStyleBackColor = False
        '
        'Label_header
        '
        Me.Label_header.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label_header.Location = New System.Drawing.Point(270, 67)
        Me.Label_header.Name = "Label_header"
        Me.Label_header.Size = New System.Drawing.Size(262, 89)
        Me.Label_header.TabIndex = 22
        Me.Label_header.Text = "Kreiranje testne baze podataka"
        Me.Label_header.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_KASE
        '
        Me.lbl_stat_KASE.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_KASE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_KASE.Location = New System.Drawing.Point(12, 67)
        Me.lbl_stat_KASE.Name = "lbl_stat_KASE"
        Me.lbl_stat_KASE.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_KASE.TabIndex = 1
        Me.lbl_stat_KASE.Text = "xKASE"
        Me.lbl_stat_KASE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_GRUPE_PDV
        '
        Me.lbl_stat_GRUPE_PDV.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_GRUPE_PDV.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_GRUPE_PDV.Location = New System.Drawing.Point(12, 86)
        Me.lbl_stat_GRUPE_PDV.Name = "lbl_stat_GRUPE_PDV"
        Me.lbl_stat_GRUPE_PDV.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_GRUPE_PDV.TabIndex = 2
        Me.lbl_stat_GRUPE_PDV.Text = "xPDV GRUPE"
        Me.lbl_stat_GRUPE_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_GRUPE_ARTIKALA
        '
        Me.lbl_stat_GRUPE_ARTIKALA.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_GRUPE_ARTIKALA.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_GRUPE_ARTIKALA.Location = New System.Drawing.Point(12, 124)
        Me.lbl_stat_GRUPE_ARTIKALA.Name = "lbl_stat_GRUPE_ARTIKALA"
        Me.lbl_stat_GRUPE_ARTIKALA.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_GRUPE_ARTIKALA.TabIndex = 4
        Me.lbl_stat_GRUPE_ARTIKALA.Text = "xGR. ARTIKALA"
        Me.lbl_stat_GRUPE_ARTIKALA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_GRUPE_PNP
        '
        Me.lbl_stat_GRUPE_PNP.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_GRUPE_PNP.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_GRUPE_PNP.Location = New System.Drawing.Point(12, 105)
        Me.lbl_stat_GRUPE_PNP.Name = "lbl_stat_GRUPE_PNP"
        Me.lbl_stat_GRUPE_PNP.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_GRUPE_PNP.TabIndex = 3
        Me.lbl_stat_GRUPE_PNP.Text = "xPNP GRUPE"
        Me.lbl_stat_GRUPE_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_UDALJENE_LOK
        '
        Me.lbl_stat_UDALJENE_LOK.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_UDALJENE_LOK.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_UDALJENE_LOK.Location = New System.Drawing.Point(12, 200)
        Me.lbl_stat_UDALJENE_LOK.Name = "lbl_stat_UDALJENE_LOK"
        Me.lbl_stat_UDALJENE_LOK.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_UDALJENE_LOK.TabIndex = 8
        Me.lbl_stat_UDALJENE_LOK.Text = "xUDALJENE LOK."
        Me.lbl_stat_UDALJENE_LOK.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_LOK_ISPORUKE
        '
        Me.lbl_stat_LOK_ISPORUKE.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_LOK_ISPORUKE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_LOK_ISPORUKE.Location = New System.Drawing.Point(12, 181)
        Me.lbl_stat_LOK_ISPORUKE.Name = "lbl_stat_LOK_ISPORUKE"
        Me.lbl_stat_LOK_ISPORUKE.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_LOK_ISPORUKE.TabIndex = 7
        Me.lbl_stat_LOK_ISPORUKE.Text = "xLOK. ISPORUKE"
        Me.lbl_stat_LOK_ISPORUKE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_GRUPE_TOUCH
        '
        Me.lbl_stat_GRUPE_TOUCH.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_GRUPE_TOUCH.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_GRUPE_TOUCH.Location = New System.Drawing.Point(12, 162)
        Me.lbl_stat_GRUPE_TOUCH.Name = "lbl_stat_GRUPE_TOUCH"
        Me.lbl_stat_GRUPE_TOUCH.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_GRUPE_TOUCH.TabIndex = 6
        Me.lbl_stat_GRUPE_TOUCH.Text = "xGR.TOUCH"
        Me.lbl_stat_GRUPE_TOUCH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_GRUPE_SIROVINA
        '
        Me.lbl_stat_GRUPE_SIROVINA.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_GRUPE_SIROVINA.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_GRUPE_SIROVINA.Location = New System.Drawing.Point(12, 143)
        Me.lbl_stat_GRUPE_SIROVINA.Name = "lbl_stat_GRUPE_SIROVINA"
        Me.lbl_stat_GRUPE_SIROVINA.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_GRUPE_SIROVINA.TabIndex = 5
        Me.lbl_stat_GRUPE_SIROVINA.Text = "xGR. SIROVINA"
        Me.lbl_stat_GRUPE_SIROVINA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_SIROVINE
        '
        Me.lbl_stat_SIROVINE.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_SIROVINE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_SIROVINE.Location = New System.Drawing.Point(141, 143)
        Me.lbl_stat_SIROVINE.Name = "lbl_stat_SIROVINE"
        Me.lbl_stat_SIROVINE.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_SIROVINE.TabIndex = 16
        Me.lbl_stat_SIROVINE.Text = "xSIROVINE"
        Me.lbl_stat_SIROVINE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_ARTIKLI
        '
        Me.lbl_stat_ARTIKLI.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_ARTIKLI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_ARTIKLI.Location = New System.Drawing.Point(141, 124)
        Me.lbl_stat_ARTIKLI.Name = "lbl_stat_ARTIKLI"
        Me.lbl_stat_ARTIKLI.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_ARTIKLI.TabIndex = 15
        Me.lbl_stat_ARTIKLI.Text = "xARTIKLI"
        Me.lbl_stat_ARTIKLI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_STOLOVI
        '
        Me.lbl_stat_STOLOVI.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_STOLOVI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_STOLOVI.Location = New System.Drawing.Point(141, 105)
        Me.lbl_stat_STOLOVI.Name = "lbl_stat_STOLOVI"
        Me.lbl_stat_STOLOVI.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_STOLOVI.TabIndex = 14
        Me.lbl_stat_STOLOVI.Text = "xSTOLOVI"
        Me.lbl_stat_STOLOVI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_OSOBE
        '
        Me.lbl_stat_OSOBE.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_OSOBE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_OSOBE.Location = New System.Drawing.Point(141, 86)
        Me.lbl_stat_OSOBE.Name = "lbl_stat_OSOBE"
        Me.lbl_stat_OSOBE.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_OSOBE.TabIndex = 13
        Me.lbl_stat_OSOBE.Text = "xOSOBE"
        Me.lbl_stat_OSOBE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_DOBAVLJACI
        '
        Me.lbl_stat_DOBAVLJACI.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_DOBAVLJACI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_DOBAVLJACI.Location = New System.Drawing.Point(141, 67)
        Me.lbl_stat_DOBAVLJACI.Name = "lbl_stat_DOBAVLJACI"
        Me.lbl_stat_DOBAVLJACI.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_DOBAVLJACI.TabIndex = 12
        Me.lbl_stat_DOBAVLJACI.Text = "Dobavljači"
        Me.lbl_stat_DOBAVLJACI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_TVRTKE
        '
        Me.lbl_stat_TVRTKE.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_TVRTKE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_TVRTKE.Location = New System.Drawing.Point(12, 257)
        Me.lbl_stat_TVRTKE.Name = "lbl_stat_TVRTKE"
        Me.lbl_stat_TVRTKE.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_TVRTKE.TabIndex = 11
        Me.lbl_stat_TVRTKE.Text = "xTVRTKE"
        Me.lbl_stat_TVRTKE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_KONOBARI
        '
        Me.lbl_stat_KONOBARI.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_KONOBARI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_KONOBARI.Location = New System.Drawing.Point(12, 238)
        Me.lbl_stat_KONOBARI.Name = "lbl_stat_KONOBARI"
        Me.lbl_stat_KONOBARI.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_KONOBARI.TabIndex = 10
        Me.lbl_stat_KONOBARI.Text = "xKONOBARI"
        Me.lbl_stat_KONOBARI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_TERASE
        '
        Me.lbl_stat_TERASE.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_TERASE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_TERASE.Location = New System.Drawing.Point(12, 219)
        Me.lbl_stat_TERASE.Name = "lbl_stat_TERASE"
        Me.lbl_stat_TERASE.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_TERASE.TabIndex = 9
        Me.lbl_stat_TERASE.Text = "xTERASE"
        Me.lbl_stat_TERASE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_NAPOMENE_ARTIKLI
        '
        Me.lbl_stat_NAPOMENE_ARTIKLI.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_NAPOMENE_ARTIKLI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_NAPOMENE_ARTIKLI.Location = New System.Drawing.Point(141, 219)
        Me.lbl_stat_NAPOMENE_ARTIKLI.Name = "lbl_stat_NAPOMENE_ARTIKLI"
        Me.lbl_stat_NAPOMENE_ARTIKLI.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_NAPOMENE_ARTIKLI.TabIndex = 20
        Me.lbl_stat_NAPOMENE_ARTIKLI.Text = "xNAP. ARTIKLI"
        Me.lbl_stat_NAPOMENE_ARTIKLI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_NAPOMENE
        '
        Me.lbl_stat_NAPOMENE.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_NAPOMENE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_NAPOMENE.Location = New System.Drawing.Point(141, 200)
        Me.lbl_stat_NAPOMENE.Name = "lbl_stat_NAPOMENE"
        Me.lbl_stat_NAPOMENE.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_NAPOMENE.TabIndex = 19
        Me.lbl_stat_NAPOMENE.Text = "xNAPOMENE"
        Me.lbl_stat_NAPOMENE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_TOUCH_ARTIKLI
        '
        Me.lbl_stat_TOUCH_ARTIKLI.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_TOUCH_ARTIKLI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_TOUCH_ARTIKLI.Location = New System.Drawing.Point(141, 181)
        Me.lbl_stat_TOUCH_ARTIKLI.Name = "lbl_stat_TOUCH_ARTIKLI"
        Me.lbl_stat_TOUCH_ARTIKLI.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_TOUCH_ARTIKLI.TabIndex = 18
        Me.lbl_stat_TOUCH_ARTIKLI.Text = "xTOUCH ARTIKLI"
        Me.lbl_stat_TOUCH_ARTIKLI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_NORMATIVI
        '
        Me.lbl_stat_NORMATIVI.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_NORMATIVI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_NORMATIVI.Location = New System.Drawing.Point(141, 162)
        Me.lbl_stat_NORMATIVI.Name = "lbl_stat_NORMATIVI"
        Me.lbl_stat_NORMATIVI.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_NORMATIVI.TabIndex = 17
        Me.lbl_stat_NORMATIVI.Text = "xNORMATIVI"
        Me.lbl_stat_NORMATIVI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_progress_STAT
        '
        Me.lbl_progress_STAT.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_progress_STAT.ForeColor = System.Drawing.Color.MidnightBlue
        Me.lbl_progress_STAT.Location = New System.Drawing.Point(8, 293)
        Me.lbl_progress_STAT.Name = "lbl_progress_STAT"
        Me.lbl_progress_STAT.Size = New System.Drawing.Size(529, 28)
        Me.lbl_progress_STAT.TabIndex = 24
        Me.lbl_progress_STAT.Text = "KREIRANJE BAZE PODATAKA U TIJEKU..."
        Me.lbl_progress_STAT.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_description
        '
        Me.lbl_description.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_description.ForeColor = System.Drawing.Color.Blue
        Me.lbl_description.Location = New System.Drawing.Point(271, 157)
        Me.lbl_description.Name = "lbl_description"
        Me.lbl_description.Size = New System.Drawing.Size(261, 132)
        Me.lbl_description.TabIndex = 23
        Me.lbl_description.Text = resources.GetString("lbl_description.Text")
        Me.lbl_description.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl_stat_NARUDZBE_SLIJEDOVI
        '
        Me.lbl_stat_NARUDZBE_SLIJEDOVI.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_NARUDZBE_SLIJEDOVI.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_NARUDZBE_SLIJEDOVI.Location = New System.Drawing.Point(141, 238)
        Me.lbl_stat_NARUDZBE_SLIJEDOVI.Name = "lbl_stat_NARUDZBE_SLIJEDOVI"
        Me.lbl_stat_NARUDZBE_SLIJEDOVI.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_NARUDZBE_SLIJEDOVI.TabIndex = 21
        Me.lbl_stat_NARUDZBE_SLIJEDOVI.Text = "xNAR. SLIJEDOVI"
        Me.lbl_stat_NARUDZBE_SLIJEDOVI.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_SMJENE
        '
        Me.lbl_stat_SMJENE.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_SMJENE.ForeColor = System.Drawing.Color.LightGray
        Me.lbl_stat_SMJENE.Location = New System.Drawing.Point(141, 257)
        Me.lbl_stat_SMJENE.Name = "lbl_stat_SMJENE"
        Me.lbl_stat_SMJENE.Size = New System.Drawing.Size(128, 18)
        Me.lbl_stat_SMJENE.TabIndex = 32
        Me.lbl_stat_SMJENE.Text = "xSMJENE"
        Me.lbl_stat_SMJENE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_headline
        '
        Me.lbl_headline.BackColor = System.Drawing.Color.Black
        Me.lbl_headline.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_headline.ForeColor = System.Drawing.Color.White
        Me.lbl_headline.Location = New System.Drawing.Point(7, 9)
        Me.lbl_headline.Name = "lbl_headline"
        Me.lbl_headline.Size = New System.Drawing.Size(525, 41)
        Me.lbl_headline.TabIndex = 33
        Me.lbl_headline.Text = "TESTNA BAZA PODATAKA - OSNOVNA"
        Me.lbl_headline.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_TestPodaci_BAZA_STANDARD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Gainsboro
        Me.ClientSize = New System.Drawing.Size(544, 456)
        Me.Controls.Add(Me.lbl_headline)
        Me.Controls.Add(Me.lbl_stat_SMJENE)
        Me.Controls.Add(Me.lbl_stat_NARUDZBE_SLIJEDOVI)
        Me.Controls.Add(Me.btn_EXIT)
        Me.Controls.Add(Me.btn_START)
        Me.Controls.Add(Me.btn_cancel)
        Me.Controls.Add(Me.lbl_description)
        Me.Controls.Add(Me.lbl_progress_STAT)
        Me.Controls.Add(Me.lbl_stat_NAPOMENE_ARTIKLI)
        Me.Controls.Add(Me.lbl_stat_NAPOMENE)
        Me.Controls.Add(Me.lbl_stat_TOUCH_ARTIKLI)
        Me.Controls.Add(Me.lbl_stat_NORMATIVI)
        Me.Controls.Add(Me.lbl_stat_SIROVINE)
        Me.Controls.Add(Me.lbl_stat_ARTIKLI)
        Me.Controls.Add(Me.lbl_stat_STOLOVI)
        Me.Controls.Add(Me.lbl_stat_OSOBE)
        Me.Controls.Add(Me.lbl_stat_DOBAVLJACI)
        Me.Controls.Add(Me.lbl_stat_TVRTKE)
        Me.Controls.Add(Me.lbl_stat_KONOBARI)
        Me.Controls.Add(Me.lbl_stat_TERASE)
        Me.Controls.Add(Me.lbl_stat_UDALJENE_LOK)
        Me.Controls.Add(Me.lbl_stat_LOK_ISPORUKE)
        Me.Controls.Add(Me.lbl_stat_GRUPE_TOUCH)
        Me.Controls.Add(Me.lbl_stat_GRUPE_SIROVINA)
        Me.Controls.Add(Me.lbl_stat_GRUPE_ARTIKALA)
        Me.Controls.Add(Me.lbl_stat_GRUPE_PNP)
        Me.Controls.Add(Me.lbl_stat_GRUPE_PDV)
        Me.Controls.Add(Me.lbl_stat_KASE)
        Me.Controls.Add(Me.Label_header)
        Me.Controls.Add(Me.lbl_progress_header)
        Me.Controls.Add(Me.lbl_progress_percent)
        Me.Controls.Add(Me.lbl_progress_main)
        Me.Controls.Add(Me.ProgressBarMain)
        Me.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_TestPodaci_BAZA_STANDARD"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kreiranje testne baze podataka"
        Me.ResumeLayout(False)

    End Sub

End Class
