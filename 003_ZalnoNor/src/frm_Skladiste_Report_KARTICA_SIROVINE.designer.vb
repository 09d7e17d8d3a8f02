Partial Class frm_Skladiste_Report_KARTICA_SIROVINE
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_Report_KARTICA_SIROVINE))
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
        Dim paintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim paintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim paintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim paintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim paintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim paintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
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
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_sirovina = New System.Windows.Forms.Label()
        Me.lbl_start_stanje_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_start_stanje_fin = New System.Windows.Forms.Label()
        Me.lbl_start_srednja_cijena = New System.Windows.Forms.Label()
        Me.lbl_stat_start_srednja_cijena = New System.Windows.Forms.Label()
        Me.lbl_start_stanje_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_start_stanje_kol = New System.Windows.Forms.Label()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.UltraChart_Main = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.SplitContainerMain = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl_end_stanje_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_end_stanje_fin = New System.Windows.Forms.Label()
        Me.lbl_end_srednja_cijena = New System.Windows.Forms.Label()
        Me.lbl_stat_end_srednja_cijena = New System.Windows.Forms.Label()
        Me.lbl_end_stanje_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_end_stanje_kol = New System.Windows.Forms.Label()
        Me.lbl_ukupna_nabava_fin = New System.Windows.Forms.Label()
        Me.lbl_ukupna_nabava_kol = New System.Windows.Forms.Label()
        Me.lbl_ukupan_utrosak_fin = New System.Windows.Forms.Label()
        Me.lbl_ukupan_utrosak_kol = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_UrediDokument = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DetaljiDokumenta = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Text = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_RightAll = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Minus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_LeftAll = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Left = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Right = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Plus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_All = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_utrosak_po_placanjima = New System.Windows.Forms.Label()
        Me.panel_header = New System.Windows.Forms.Panel()
        Me.lbl_utrosak_po_placanjima_header = New System.Windows.Forms.Label()
        Me.lbl_stat_pocetno_i_zavrsno_stanje = New System.Windows.Forms.Label()
        Me.lbl_stat_utrosak_po_placanjima = New System.Windows.Forms.Label()
        Me.lbl_racuni_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_racuni_fin = New System.Windows.Forms.Label()
        Me.lbl_racuni_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_racuni_kol = New System.Windows.Forms.Label()
        Me.lbl_inventure_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_inventure_fin = New System.Windows.Forms.Label()
        Me.lbl_inventure_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_inventure_kol = New System.Windows.Forms.Label()
        Me.lbl_otpisi_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_otpisi_fin = New System.Windows.Forms.Label()
        Me.lbl_otpisi_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_otpisi_kol = New System.Windows.Forms.Label()
        Me.lbl_izdatnice_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_izdatnice_fin = New System.Windows.Forms.Label()
        Me.lbl_izdatnice_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_izdatnice_kol = New System.Windows.Forms.Label()
        Me.lbl_primke_fin = New System.Windows.Forms.Label()
        Me.lbl_stat_primke_fin = New System.Windows.Forms.Label()
        Me.lbl_primke_kol = New System.Windows.Forms.Label()
        Me.lbl_stat_primke_kol = New System.Windows.Forms.Label()
        Me.panel_left = New System.Windows.Forms.Panel()
        Me.picbox_main = New System.Windows.Forms.PictureBox()
        Me.lbl_stat_fin_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_kol_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_fin_1 = New System.Windows.Forms.Label()
        Me.lbl_stat_ukupan_utrosak = New System.Windows.Forms.Label()
        Me.lbl_stat_kol_1 = New System.Windows.Forms.Label()
        Me.lbl_stat_ukupna_nabava = New System.Windows.Forms.Label()
        Me.lbl_stat_ukupno_po_dokumentima = New System.Windows.Forms.Label()
        Me.PanelGrid.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerMain.Panel1.SuspendLayout()
        Me.SplitContainerMain.Panel2.SuspendLayout()
        Me.SplitContainerMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.panel_header.SuspendLayout()
        Me.panel_left.SuspendLayout()
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(8, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(983, 34)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x MATERIJALNA KARTICA SIROVINE"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 694)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(998, 26)
        Me.lab_F_options_2.TabIndex = 7
        Me.lab_F_options_2.Text = "x F7 - Tisak    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.lbl_sirovina.Size = New System.Drawing.Size(983, 34)
        Me.lbl_sirovina.TabIndex = 1
        Me.lbl_sirovina.Text = "x COCA COLLAg"
        Me.lbl_sirovina.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_start_stanje_fin
        '
        Me.lbl_start_stanje_fin.AutoEllipsis = True
        Me.lbl_start_stanje_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_start_stanje_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_start_stanje_fin.Location = New System.Drawing.Point(716, 41)
        Me.lbl_start_stanje_fin.Name = "lbl_start_stanje_fin"
        Me.lbl_start_stanje_fin.Size = New System.Drawing.Size(102, 16)
        Me.lbl_start_stanje_fin.TabIndex = 11
        Me.lbl_start_stanje_fin.Text = "x 234.456,56"
        Me.lbl_start_stanje_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_start_stanje_fin
        '
        Me.lbl_stat_start_stanje_fin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_start_stanje_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_start_stanje_fin.Location = New System.Drawing.Point(561, 41)
        Me.lbl_stat_start_stanje_fin.Name = "lbl_stat_start_stanje_fin"
        Me.lbl_stat_start_stanje_fin.Size = New System.Drawing.Size(154, 16)
        Me.lbl_stat_start_stanje_fin.TabIndex = 5
        Me.lbl_stat_start_stanje_fin.Text = "x Početna fin. vrijednost:"
        Me.lbl_stat_start_stanje_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_start_srednja_cijena
        '
        Me.lbl_start_srednja_cijena.AutoEllipsis = True
        Me.lbl_start_srednja_cijena.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_start_srednja_cijena.ForeColor = System.Drawing.Color.White
        Me.lbl_start_srednja_cijena.Location = New System.Drawing.Point(716, 24)
        Me.lbl_start_srednja_cijena.Name = "lbl_start_srednja_cijena"
        Me.lbl_start_srednja_cijena.Size = New System.Drawing.Size(102, 16)
        Me.lbl_start_srednja_cijena.TabIndex = 10
        Me.lbl_start_srednja_cijena.Text = "x 234.456,56"
        Me.lbl_start_srednja_cijena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_start_srednja_cijena
        '
        Me.lbl_stat_start_srednja_cijena.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_start_srednja_cijena.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_start_srednja_cijena.Location = New System.Drawing.Point(561, 24)
        Me.lbl_stat_start_srednja_cijena.Name = "lbl_stat_start_srednja_cijena"
        Me.lbl_stat_start_srednja_cijena.Size = New System.Drawing.Size(154, 16)
        Me.lbl_stat_start_srednja_cijena.TabIndex = 4
        Me.lbl_stat_start_srednja_cijena.Text = "x Početna srednja cijena:"
        Me.lbl_stat_start_srednja_cijena.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_start_stanje_kol
        '
        Me.lbl_start_stanje_kol.AutoEllipsis = True
        Me.lbl_start_stanje_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_start_stanje_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_start_stanje_kol.Location = New System.Drawing.Point(716, 58)
        Me.lbl_start_stanje_kol.Name = "lbl_start_stanje_kol"
        Me.lbl_start_stanje_kol.Size = New System.Drawing.Size(102, 16)
        Me.lbl_start_stanje_kol.TabIndex = 12
        Me.lbl_start_stanje_kol.Text = "x 234.456,56"
        Me.lbl_start_stanje_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_start_stanje_kol
        '
        Me.lbl_stat_start_stanje_kol.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_start_stanje_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_start_stanje_kol.Location = New System.Drawing.Point(561, 58)
        Me.lbl_stat_start_stanje_kol.Name = "lbl_stat_start_stanje_kol"
        Me.lbl_stat_start_stanje_kol.Size = New System.Drawing.Size(154, 16)
        Me.lbl_stat_start_stanje_kol.TabIndex = 6
        Me.lbl_stat_start_stanje_kol.Text = "x Pocetno stanje skladista:"
        Me.lbl_stat_start_stanje_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid.Location = New System.Drawing.Point(0, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(812, 259)
        Me.PanelGrid.TabIndex = 0
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(722, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(90, 256)
        Me.Panel_Buttons_UpDown.TabIndex = 2
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.ForeColor = System.Drawing.Color.Gray
        Appearance1.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance1
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(6, 6)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance2
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 60)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance3
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(6, 73)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance4
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 60)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.ForeColor = System.Drawing.Color.Gray
        Appearance5.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance5
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(6, 202)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance6
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 60)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.ForeColor = System.Drawing.Color.Gray
        Appearance7.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance7
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(6, 138)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance8
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 60)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance9
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance12
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(719, 256)
        Me.UltraGrid_Main.TabIndex = 3
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraChart_Main
        '
        Me.UltraChart_Main.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        paintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        paintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart_Main.Axis.PE = paintElement1
        Me.UltraChart_Main.Axis.X.Extent = 60
        Me.UltraChart_Main.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart_Main.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart_Main.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart_Main.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.X.Visible = True
        Me.UltraChart_Main.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart_Main.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart_Main.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.X2.Labels.Visible = False
        Me.UltraChart_Main.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.X2.Visible = False
        Me.UltraChart_Main.Axis.Y.Extent = 20
        Me.UltraChart_Main.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.UltraChart_Main.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart_Main.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart_Main.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart_Main.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Y.TickmarkInterval = 100.0R
        Me.UltraChart_Main.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart_Main.Axis.Y.Visible = True
        Me.UltraChart_Main.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart_Main.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart_Main.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Y2.Labels.Visible = False
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Y2.Visible = False
        Me.UltraChart_Main.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z.Labels.ItemFormatString = ""
        Me.UltraChart_Main.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Z.Visible = False
        Me.UltraChart_Main.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart_Main.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart_Main.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart_Main.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart_Main.Axis.Z2.Labels.Visible = False
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Z2.Visible = False
        Me.UltraChart_Main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart_Main.Border.CornerRadius = 5
        Me.UltraChart_Main.Border.Thickness = 0
        Me.UltraChart_Main.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UltraChart_Main.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        paintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        paintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
        paintElement2.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.DiagonalLeft
        paintElement2.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        paintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        paintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        paintElement3.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.DiagonalLeft
        paintElement3.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        paintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        paintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        paintElement4.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.DiagonalLeft
        paintElement4.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        paintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        paintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        paintElement5.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.DiagonalLeft
        paintElement5.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        paintElement6.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        paintElement6.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        paintElement6.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.DiagonalLeft
        paintElement6.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.UltraChart_Main.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {paintElement2, paintElement3, paintElement4, paintElement5, paintElement6})
        Me.UltraChart_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraChart_Main.Enabled = False
        Me.UltraChart_Main.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraChart_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraChart_Main.Name = "UltraChart_Main"
        Me.UltraChart_Main.Size = New System.Drawing.Size(812, 159)
        Me.UltraChart_Main.TabIndex = 53
        Me.UltraChart_Main.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 668)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(998, 26)
        Me.lab_F_options_1.TabIndex = 6
        Me.lab_F_options_1.Text = "x F7 - Tisak    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainerMain
        '
        Me.SplitContainerMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerMain.IsSplitterFixed = True
        Me.SplitContainerMain.Location = New System.Drawing.Point(184, 213)
        Me.SplitContainerMain.Margin = New System.Windows.Forms.Padding(5)
        Me.SplitContainerMain.Name = "SplitContainerMain"
        Me.SplitContainerMain.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainerMain.Panel1
        '
        Me.SplitContainerMain.Panel1.Controls.Add(Me.Panel1)
        Me.SplitContainerMain.Panel1MinSize = 0
        '
        'SplitContainerMain.Panel2
        '
        Me.SplitContainerMain.Panel2.Controls.Add(Me.Panel2)
        Me.SplitContainerMain.Panel2MinSize = 0
        Me.SplitContainerMain.Size = New System.Drawing.Size(812, 420)
        Me.SplitContainerMain.SplitterDistance = 159
        Me.SplitContainerMain.SplitterWidth = 2
        Me.SplitContainerMain.TabIndex = 4
        Me.SplitContainerMain.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraChart_Main)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(812, 159)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PanelGrid)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(812, 259)
        Me.Panel2.TabIndex = 1
        '
        'lbl_end_stanje_fin
        '
        Me.lbl_end_stanje_fin.AutoEllipsis = True
        Me.lbl_end_stanje_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_end_stanje_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_end_stanje_fin.Location = New System.Drawing.Point(716, 97)
        Me.lbl_end_stanje_fin.Name = "lbl_end_stanje_fin"
        Me.lbl_end_stanje_fin.Size = New System.Drawing.Size(102, 16)
        Me.lbl_end_stanje_fin.TabIndex = 14
        Me.lbl_end_stanje_fin.Text = "x 234.456,56"
        Me.lbl_end_stanje_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_end_stanje_fin
        '
        Me.lbl_stat_end_stanje_fin.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_end_stanje_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_end_stanje_fin.Location = New System.Drawing.Point(561, 97)
        Me.lbl_stat_end_stanje_fin.Name = "lbl_stat_end_stanje_fin"
        Me.lbl_stat_end_stanje_fin.Size = New System.Drawing.Size(154, 16)
        Me.lbl_stat_end_stanje_fin.TabIndex = 8
        Me.lbl_stat_end_stanje_fin.Text = "x Završna fin. vrijednost:"
        Me.lbl_stat_end_stanje_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_end_srednja_cijena
        '
        Me.lbl_end_srednja_cijena.AutoEllipsis = True
        Me.lbl_end_srednja_cijena.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_end_srednja_cijena.ForeColor = System.Drawing.Color.White
        Me.lbl_end_srednja_cijena.Location = New System.Drawing.Point(716, 80)
        Me.lbl_end_srednja_cijena.Name = "lbl_end_srednja_cijena"
        Me.lbl_end_srednja_cijena.Size = New System.Drawing.Size(102, 16)
        Me.lbl_end_srednja_cijena.TabIndex = 13
        Me.lbl_end_srednja_cijena.Text = "x 234.456,56"
        Me.lbl_end_srednja_cijena.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_end_srednja_cijena
        '
        Me.lbl_stat_end_srednja_cijena.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_end_srednja_cijena.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_end_srednja_cijena.Location = New System.Drawing.Point(561, 80)
        Me.lbl_stat_end_srednja_cijena.Name = "lbl_stat_end_srednja_cijena"
        Me.lbl_stat_end_srednja_cijena.Size = New System.Drawing.Size(154, 16)
        Me.lbl_stat_end_srednja_cijena.TabIndex = 7
        Me.lbl_stat_end_srednja_cijena.Text = "x Završna srednja cijena:"
        Me.lbl_stat_end_srednja_cijena.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_end_stanje_kol
        '
        Me.lbl_end_stanje_kol.AutoEllipsis = True
        Me.lbl_end_stanje_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_end_stanje_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_end_stanje_kol.Location = New System.Drawing.Point(716, 114)
        Me.lbl_end_stanje_kol.Name = "lbl_end_stanje_kol"
        Me.lbl_end_stanje_kol.Size = New System.Drawing.Size(102, 16)
        Me.lbl_end_stanje_kol.TabIndex = 15
        Me.lbl_end_stanje_kol.Text = "x 234.456,56"
        Me.lbl_end_stanje_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_end_stanje_kol
        '
        Me.lbl_stat_end_stanje_kol.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_end_stanje_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_end_stanje_kol.Location = New System.Drawing.Point(561, 114)
        Me.lbl_stat_end_stanje_kol.Name = "lbl_stat_end_stanje_kol"
        Me.lbl_stat_end_stanje_kol.Size = New System.Drawing.Size(154, 16)
        Me.lbl_stat_end_stanje_kol.TabIndex = 9
        Me.lbl_stat_end_stanje_kol.Text = "x Zavrsno stanje skladista:"
        Me.lbl_stat_end_stanje_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_ukupna_nabava_fin
        '
        Me.lbl_ukupna_nabava_fin.AutoEllipsis = True
        Me.lbl_ukupna_nabava_fin.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupna_nabava_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupna_nabava_fin.Location = New System.Drawing.Point(39, 191)
        Me.lbl_ukupna_nabava_fin.Name = "lbl_ukupna_nabava_fin"
        Me.lbl_ukupna_nabava_fin.Size = New System.Drawing.Size(138, 26)
        Me.lbl_ukupna_nabava_fin.TabIndex = 4
        Me.lbl_ukupna_nabava_fin.Text = "x 234.456,56"
        Me.lbl_ukupna_nabava_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ukupna_nabava_kol
        '
        Me.lbl_ukupna_nabava_kol.AutoEllipsis = True
        Me.lbl_ukupna_nabava_kol.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupna_nabava_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupna_nabava_kol.Location = New System.Drawing.Point(39, 164)
        Me.lbl_ukupna_nabava_kol.Name = "lbl_ukupna_nabava_kol"
        Me.lbl_ukupna_nabava_kol.Size = New System.Drawing.Size(138, 26)
        Me.lbl_ukupna_nabava_kol.TabIndex = 2
        Me.lbl_ukupna_nabava_kol.Text = "x 234.456,56"
        Me.lbl_ukupna_nabava_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ukupan_utrosak_fin
        '
        Me.lbl_ukupan_utrosak_fin.AutoEllipsis = True
        Me.lbl_ukupan_utrosak_fin.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupan_utrosak_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupan_utrosak_fin.Location = New System.Drawing.Point(39, 268)
        Me.lbl_ukupan_utrosak_fin.Name = "lbl_ukupan_utrosak_fin"
        Me.lbl_ukupan_utrosak_fin.Size = New System.Drawing.Size(138, 26)
        Me.lbl_ukupan_utrosak_fin.TabIndex = 9
        Me.lbl_ukupan_utrosak_fin.Text = "x 234.456,56"
        Me.lbl_ukupan_utrosak_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ukupan_utrosak_kol
        '
        Me.lbl_ukupan_utrosak_kol.AutoEllipsis = True
        Me.lbl_ukupan_utrosak_kol.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupan_utrosak_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupan_utrosak_kol.Location = New System.Drawing.Point(39, 241)
        Me.lbl_ukupan_utrosak_kol.Name = "lbl_ukupan_utrosak_kol"
        Me.lbl_ukupan_utrosak_kol.Size = New System.Drawing.Size(138, 26)
        Me.lbl_ukupan_utrosak_kol.TabIndex = 7
        Me.lbl_ukupan_utrosak_kol.Text = "x 234.456,56"
        Me.lbl_ukupan_utrosak_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.BackColor = System.Drawing.Color.Black
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_UrediDokument)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_DetaljiDokumenta)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Text)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_RightAll)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Minus)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_LeftAll)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Left)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Right)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Plus)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_All)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(982, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 5
        '
        'UltraButton_UrediDokument
        '
        Me.UltraButton_UrediDokument.AcceptsFocus = False
        Me.UltraButton_UrediDokument.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UrediDokument.Appearance = Appearance13
        Me.UltraButton_UrediDokument.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_UrediDokument.Location = New System.Drawing.Point(765, 3)
        Me.UltraButton_UrediDokument.Name = "UltraButton_UrediDokument"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_UrediDokument.PressedAppearance = Appearance14
        Me.UltraButton_UrediDokument.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_UrediDokument.TabIndex = 13
        Me.UltraButton_UrediDokument.Text = "x Uredi dokument"
        Me.UltraButton_UrediDokument.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DetaljiDokumenta
        '
        Me.UltraButton_DetaljiDokumenta.AcceptsFocus = False
        Me.UltraButton_DetaljiDokumenta.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DetaljiDokumenta.Appearance = Appearance15
        Me.UltraButton_DetaljiDokumenta.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_DetaljiDokumenta.Location = New System.Drawing.Point(832, 3)
        Me.UltraButton_DetaljiDokumenta.Name = "UltraButton_DetaljiDokumenta"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DetaljiDokumenta.PressedAppearance = Appearance16
        Me.UltraButton_DetaljiDokumenta.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_DetaljiDokumenta.TabIndex = 11
        Me.UltraButton_DetaljiDokumenta.Text = "x Detalji dokum."
        Me.UltraButton_DetaljiDokumenta.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf
        '
        Me.UltraButton_Graf.AcceptsFocus = False
        Me.UltraButton_Graf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.Appearance = Appearance17
        Me.UltraButton_Graf.Location = New System.Drawing.Point(58, 3)
        Me.UltraButton_Graf.Name = "UltraButton_Graf"
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.PressedAppearance = Appearance18
        Me.UltraButton_Graf.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_Graf.TabIndex = 1
        Me.UltraButton_Graf.Text = "x Graf"
        Me.UltraButton_Graf.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Text
        '
        Me.UltraButton_Graf_Text.AcceptsFocus = False
        Me.UltraButton_Graf_Text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.Appearance = Appearance19
        Me.UltraButton_Graf_Text.Location = New System.Drawing.Point(136, 3)
        Me.UltraButton_Graf_Text.Name = "UltraButton_Graf_Text"
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.PressedAppearance = Appearance20
        Me.UltraButton_Graf_Text.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_Graf_Text.TabIndex = 2
        Me.UltraButton_Graf_Text.Text = "x G text"
        Me.UltraButton_Graf_Text.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_RightAll
        '
        Me.UltraButton_Graf_RightAll.AcceptsFocus = False
        Me.UltraButton_Graf_RightAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_RightAll.Appearance = Appearance21
        Me.UltraButton_Graf_RightAll.Location = New System.Drawing.Point(628, 3)
        Me.UltraButton_Graf_RightAll.Name = "UltraButton_Graf_RightAll"
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_RightAll.PressedAppearance = Appearance22
        Me.UltraButton_Graf_RightAll.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_Graf_RightAll.TabIndex = 9
        Me.UltraButton_Graf_RightAll.Text = "x G >>"
        Me.UltraButton_Graf_RightAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Minus
        '
        Me.UltraButton_Graf_Minus.AcceptsFocus = False
        Me.UltraButton_Graf_Minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.Appearance = Appearance23
        Me.UltraButton_Graf_Minus.Location = New System.Drawing.Point(346, 3)
        Me.UltraButton_Graf_Minus.Name = "UltraButton_Graf_Minus"
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.PressedAppearance = Appearance24
        Me.UltraButton_Graf_Minus.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_Graf_Minus.TabIndex = 5
        Me.UltraButton_Graf_Minus.Text = "x G -"
        Me.UltraButton_Graf_Minus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_LeftAll
        '
        Me.UltraButton_Graf_LeftAll.AcceptsFocus = False
        Me.UltraButton_Graf_LeftAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.Appearance = Appearance25
        Me.UltraButton_Graf_LeftAll.Location = New System.Drawing.Point(414, 3)
        Me.UltraButton_Graf_LeftAll.Name = "UltraButton_Graf_LeftAll"
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.PressedAppearance = Appearance26
        Me.UltraButton_Graf_LeftAll.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_Graf_LeftAll.TabIndex = 6
        Me.UltraButton_Graf_LeftAll.Text = "x G <<"
        Me.UltraButton_Graf_LeftAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Left
        '
        Me.UltraButton_Graf_Left.AcceptsFocus = False
        Me.UltraButton_Graf_Left.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.Appearance = Appearance27
        Me.UltraButton_Graf_Left.Location = New System.Drawing.Point(489, 3)
        Me.UltraButton_Graf_Left.Name = "UltraButton_Graf_Left"
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.PressedAppearance = Appearance28
        Me.UltraButton_Graf_Left.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_Graf_Left.TabIndex = 7
        Me.UltraButton_Graf_Left.Text = "x G <"
        Me.UltraButton_Graf_Left.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Right
        '
        Me.UltraButton_Graf_Right.AcceptsFocus = False
        Me.UltraButton_Graf_Right.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.Appearance = Appearance29
        Me.UltraButton_Graf_Right.Location = New System.Drawing.Point(560, 3)
        Me.UltraButton_Graf_Right.Name = "UltraButton_Graf_Right"
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.PressedAppearance = Appearance30
        Me.UltraButton_Graf_Right.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_Graf_Right.TabIndex = 8
        Me.UltraButton_Graf_Right.Text = "x G >"
        Me.UltraButton_Graf_Right.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Plus
        '
        Me.UltraButton_Graf_Plus.AcceptsFocus = False
        Me.UltraButton_Graf_Plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.Appearance = Appearance31
        Me.UltraButton_Graf_Plus.Location = New System.Drawing.Point(281, 3)
        Me.UltraButton_Graf_Plus.Name = "UltraButton_Graf_Plus"
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.PressedAppearance = Appearance32
        Me.UltraButton_Graf_Plus.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_Graf_Plus.TabIndex = 4
        Me.UltraButton_Graf_Plus.Text = "x G +"
        Me.UltraButton_Graf_Plus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_All
        '
        Me.UltraButton_Graf_All.AcceptsFocus = False
        Me.UltraButton_Graf_All.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.Appearance = Appearance33
        Me.UltraButton_Graf_All.Location = New System.Drawing.Point(211, 3)
        Me.UltraButton_Graf_All.Name = "UltraButton_Graf_All"
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.PressedAppearance = Appearance34
        Me.UltraButton_Graf_All.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_Graf_All.TabIndex = 3
        Me.UltraButton_Graf_All.Text = "x G sve"
        Me.UltraButton_Graf_All.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Me.UltraButton_Tisak.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance35
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(699, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance36
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(64, 72)
        Me.UltraButton_Tisak.TabIndex = 10
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Me.UltraButton_Cancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance37.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.ForeColor = System.Drawing.Color.White
        Appearance37.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance37.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance37.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance37
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(900, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance38
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(76, 72)
        Me.UltraButton_Cancel.TabIndex = 12
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_utrosak_po_placanjima
        '
        Me.lbl_utrosak_po_placanjima.AutoEllipsis = True
        Me.lbl_utrosak_po_placanjima.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_utrosak_po_placanjima.ForeColor = System.Drawing.Color.White
        Me.lbl_utrosak_po_placanjima.Location = New System.Drawing.Point(2, 41)
        Me.lbl_utrosak_po_placanjima.Name = "lbl_utrosak_po_placanjima"
        Me.lbl_utrosak_po_placanjima.Size = New System.Drawing.Size(398, 92)
        Me.lbl_utrosak_po_placanjima.TabIndex = 2
        Me.lbl_utrosak_po_placanjima.Text = "x 234.456,56"
        '
        'panel_header
        '
        Me.panel_header.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_header.Controls.Add(Me.lbl_utrosak_po_placanjima_header)
        Me.panel_header.Controls.Add(Me.lbl_stat_pocetno_i_zavrsno_stanje)
        Me.panel_header.Controls.Add(Me.lbl_stat_utrosak_po_placanjima)
        Me.panel_header.Controls.Add(Me.lbl_end_stanje_fin)
        Me.panel_header.Controls.Add(Me.lbl_start_stanje_fin)
        Me.panel_header.Controls.Add(Me.lbl_stat_end_stanje_fin)
        Me.panel_header.Controls.Add(Me.lbl_stat_start_stanje_fin)
        Me.panel_header.Controls.Add(Me.lbl_end_srednja_cijena)
        Me.panel_header.Controls.Add(Me.lbl_utrosak_po_placanjima)
        Me.panel_header.Controls.Add(Me.lbl_stat_end_srednja_cijena)
        Me.panel_header.Controls.Add(Me.lbl_start_srednja_cijena)
        Me.panel_header.Controls.Add(Me.lbl_end_stanje_kol)
        Me.panel_header.Controls.Add(Me.lbl_stat_end_stanje_kol)
        Me.panel_header.Controls.Add(Me.lbl_stat_start_srednja_cijena)
        Me.panel_header.Controls.Add(Me.lbl_start_stanje_kol)
        Me.panel_header.Controls.Add(Me.lbl_stat_start_stanje_kol)
        Me.panel_header.Location = New System.Drawing.Point(188, 74)
        Me.panel_header.Name = "panel_header"
        Me.panel_header.Size = New System.Drawing.Size(803, 136)
        Me.panel_header.TabIndex = 3
        '
        'lbl_utrosak_po_placanjima_header
        '
        Me.lbl_utrosak_po_placanjima_header.AutoEllipsis = True
        Me.lbl_utrosak_po_placanjima_header.Font = New System.Drawing.Font("Courier New", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_utrosak_po_placanjima_header.ForeColor = System.Drawing.Color.PaleGoldenrod
        Me.lbl_utrosak_po_placanjima_header.Location = New System.Drawing.Point(2, 24)
        Me.lbl_utrosak_po_placanjima_header.Name = "lbl_utrosak_po_placanjima_header"
        Me.lbl_utrosak_po_placanjima_header.Size = New System.Drawing.Size(398, 16)
        Me.lbl_utrosak_po_placanjima_header.TabIndex = 1
        Me.lbl_utrosak_po_placanjima_header.Text = "x HEADLINE"
        '
        'lbl_stat_pocetno_i_zavrsno_stanje
        '
        Me.lbl_stat_pocetno_i_zavrsno_stanje.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_pocetno_i_zavrsno_stanje.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_pocetno_i_zavrsno_stanje.Location = New System.Drawing.Point(561, 2)
        Me.lbl_stat_pocetno_i_zavrsno_stanje.Name = "lbl_stat_pocetno_i_zavrsno_stanje"
        Me.lbl_stat_pocetno_i_zavrsno_stanje.Size = New System.Drawing.Size(257, 20)
        Me.lbl_stat_pocetno_i_zavrsno_stanje.TabIndex = 3
        Me.lbl_stat_pocetno_i_zavrsno_stanje.Text = "x POCETNO I ZAVRSNO STANJE"
        Me.lbl_stat_pocetno_i_zavrsno_stanje.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_utrosak_po_placanjima
        '
        Me.lbl_stat_utrosak_po_placanjima.Font = New System.Drawing.Font("Tahoma", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lbl_stat_utrosak_po_placanjima.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_utrosak_po_placanjima.Location = New System.Drawing.Point(2, 2)
        Me.lbl_stat_utrosak_po_placanjima.Name = "lbl_stat_utrosak_po_placanjima"
        Me.lbl_stat_utrosak_po_placanjima.Size = New System.Drawing.Size(398, 20)
        Me.lbl_stat_utrosak_po_placanjima.TabIndex = 0
        Me.lbl_stat_utrosak_po_placanjima.Text = "x UTROSAK PO PLACANJIMA"
        Me.lbl_stat_utrosak_po_placanjima.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_racuni_fin
        '
        Me.lbl_racuni_fin.AutoEllipsis = True
        Me.lbl_racuni_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_racuni_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_racuni_fin.Location = New System.Drawing.Point(81, 549)
        Me.lbl_racuni_fin.Name = "lbl_racuni_fin"
        Me.lbl_racuni_fin.Size = New System.Drawing.Size(96, 22)
        Me.lbl_racuni_fin.TabIndex = 30
        Me.lbl_racuni_fin.Text = "x 234.456,56"
        Me.lbl_racuni_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_racuni_fin
        '
        Me.lbl_stat_racuni_fin.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_racuni_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_racuni_fin.Location = New System.Drawing.Point(2, 549)
        Me.lbl_stat_racuni_fin.Name = "lbl_stat_racuni_fin"
        Me.lbl_stat_racuni_fin.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_racuni_fin.TabIndex = 29
        Me.lbl_stat_racuni_fin.Text = "xRACUNI - Fin:"
        Me.lbl_stat_racuni_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_racuni_kol
        '
        Me.lbl_racuni_kol.AutoEllipsis = True
        Me.lbl_racuni_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_racuni_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_racuni_kol.Location = New System.Drawing.Point(81, 526)
        Me.lbl_racuni_kol.Name = "lbl_racuni_kol"
        Me.lbl_racuni_kol.Size = New System.Drawing.Size(96, 22)
        Me.lbl_racuni_kol.TabIndex = 28
        Me.lbl_racuni_kol.Text = "x 234.456,56"
        Me.lbl_racuni_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_racuni_kol
        '
        Me.lbl_stat_racuni_kol.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_racuni_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_racuni_kol.Location = New System.Drawing.Point(2, 526)
        Me.lbl_stat_racuni_kol.Name = "lbl_stat_racuni_kol"
        Me.lbl_stat_racuni_kol.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_racuni_kol.TabIndex = 27
        Me.lbl_stat_racuni_kol.Text = "xRACUNI - Kol:"
        Me.lbl_stat_racuni_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_inventure_fin
        '
        Me.lbl_inventure_fin.AutoEllipsis = True
        Me.lbl_inventure_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_inventure_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_inventure_fin.Location = New System.Drawing.Point(81, 499)
        Me.lbl_inventure_fin.Name = "lbl_inventure_fin"
        Me.lbl_inventure_fin.Size = New System.Drawing.Size(96, 22)
        Me.lbl_inventure_fin.TabIndex = 26
        Me.lbl_inventure_fin.Text = "x 234.456,56"
        Me.lbl_inventure_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_inventure_fin
        '
        Me.lbl_stat_inventure_fin.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_inventure_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_inventure_fin.Location = New System.Drawing.Point(2, 499)
        Me.lbl_stat_inventure_fin.Name = "lbl_stat_inventure_fin"
        Me.lbl_stat_inventure_fin.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_inventure_fin.TabIndex = 25
        Me.lbl_stat_inventure_fin.Text = "xINVENT. - Fin:"
        Me.lbl_stat_inventure_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_inventure_kol
        '
        Me.lbl_inventure_kol.AutoEllipsis = True
        Me.lbl_inventure_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_inventure_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_inventure_kol.Location = New System.Drawing.Point(81, 476)
        Me.lbl_inventure_kol.Name = "lbl_inventure_kol"
        Me.lbl_inventure_kol.Size = New System.Drawing.Size(96, 22)
        Me.lbl_inventure_kol.TabIndex = 24
        Me.lbl_inventure_kol.Text = "x 234.456,56"
        Me.lbl_inventure_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_inventure_kol
        '
        Me.lbl_stat_inventure_kol.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_inventure_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_inventure_kol.Location = New System.Drawing.Point(2, 476)
        Me.lbl_stat_inventure_kol.Name = "lbl_stat_inventure_kol"
        Me.lbl_stat_inventure_kol.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_inventure_kol.TabIndex = 23
        Me.lbl_stat_inventure_kol.Text = "xINVENT. - Kol:"
        Me.lbl_stat_inventure_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_otpisi_fin
        '
        Me.lbl_otpisi_fin.AutoEllipsis = True
        Me.lbl_otpisi_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_otpisi_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_otpisi_fin.Location = New System.Drawing.Point(81, 449)
        Me.lbl_otpisi_fin.Name = "lbl_otpisi_fin"
        Me.lbl_otpisi_fin.Size = New System.Drawing.Size(96, 22)
        Me.lbl_otpisi_fin.TabIndex = 22
        Me.lbl_otpisi_fin.Text = "x 234.456,56"
        Me.lbl_otpisi_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_otpisi_fin
        '
        Me.lbl_stat_otpisi_fin.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_otpisi_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_otpisi_fin.Location = New System.Drawing.Point(2, 449)
        Me.lbl_stat_otpisi_fin.Name = "lbl_stat_otpisi_fin"
        Me.lbl_stat_otpisi_fin.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_otpisi_fin.TabIndex = 21
        Me.lbl_stat_otpisi_fin.Text = "xOTPIS - Fin:"
        Me.lbl_stat_otpisi_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_otpisi_kol
        '
        Me.lbl_otpisi_kol.AutoEllipsis = True
        Me.lbl_otpisi_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_otpisi_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_otpisi_kol.Location = New System.Drawing.Point(81, 426)
        Me.lbl_otpisi_kol.Name = "lbl_otpisi_kol"
        Me.lbl_otpisi_kol.Size = New System.Drawing.Size(96, 22)
        Me.lbl_otpisi_kol.TabIndex = 20
        Me.lbl_otpisi_kol.Text = "x 234.456,56"
        Me.lbl_otpisi_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_otpisi_kol
        '
        Me.lbl_stat_otpisi_kol.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_otpisi_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_otpisi_kol.Location = New System.Drawing.Point(2, 426)
        Me.lbl_stat_otpisi_kol.Name = "lbl_stat_otpisi_kol"
        Me.lbl_stat_otpisi_kol.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_otpisi_kol.TabIndex = 19
        Me.lbl_stat_otpisi_kol.Text = "xOTPIS - Kol:"
        Me.lbl_stat_otpisi_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_izdatnice_fin
        '
        Me.lbl_izdatnice_fin.AutoEllipsis = True
        Me.lbl_izdatnice_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_izdatnice_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_izdatnice_fin.Location = New System.Drawing.Point(81, 399)
        Me.lbl_izdatnice_fin.Name = "lbl_izdatnice_fin"
        Me.lbl_izdatnice_fin.Size = New System.Drawing.Size(96, 22)
        Me.lbl_izdatnice_fin.TabIndex = 18
        Me.lbl_izdatnice_fin.Text = "x 234.456,56"
        Me.lbl_izdatnice_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_izdatnice_fin
        '
        Me.lbl_stat_izdatnice_fin.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_izdatnice_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_izdatnice_fin.Location = New System.Drawing.Point(2, 399)
        Me.lbl_stat_izdatnice_fin.Name = "lbl_stat_izdatnice_fin"
        Me.lbl_stat_izdatnice_fin.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_izdatnice_fin.TabIndex = 17
        Me.lbl_stat_izdatnice_fin.Text = "xIZDAT. - Fin:"
        Me.lbl_stat_izdatnice_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_izdatnice_kol
        '
        Me.lbl_izdatnice_kol.AutoEllipsis = True
        Me.lbl_izdatnice_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_izdatnice_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_izdatnice_kol.Location = New System.Drawing.Point(81, 376)
        Me.lbl_izdatnice_kol.Name = "lbl_izdatnice_kol"
        Me.lbl_izdatnice_kol.Size = New System.Drawing.Size(96, 22)
        Me.lbl_izdatnice_kol.TabIndex = 16
        Me.lbl_izdatnice_kol.Text = "x 234.456,56"
        Me.lbl_izdatnice_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_izdatnice_kol
        '
        Me.lbl_stat_izdatnice_kol.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_izdatnice_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_izdatnice_kol.Location = New System.Drawing.Point(2, 376)
        Me.lbl_stat_izdatnice_kol.Name = "lbl_stat_izdatnice_kol"
        Me.lbl_stat_izdatnice_kol.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_izdatnice_kol.TabIndex = 15
        Me.lbl_stat_izdatnice_kol.Text = "xIZDAT. - Kol:"
        Me.lbl_stat_izdatnice_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_primke_fin
        '
        Me.lbl_primke_fin.AutoEllipsis = True
        Me.lbl_primke_fin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_primke_fin.ForeColor = System.Drawing.Color.White
        Me.lbl_primke_fin.Location = New System.Drawing.Point(81, 349)
        Me.lbl_primke_fin.Name = "lbl_primke_fin"
        Me.lbl_primke_fin.Size = New System.Drawing.Size(96, 22)
        Me.lbl_primke_fin.TabIndex = 14
        Me.lbl_primke_fin.Text = "x 234.456,56"
        Me.lbl_primke_fin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_primke_fin
        '
        Me.lbl_stat_primke_fin.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_primke_fin.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_primke_fin.Location = New System.Drawing.Point(2, 349)
        Me.lbl_stat_primke_fin.Name = "lbl_stat_primke_fin"
        Me.lbl_stat_primke_fin.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_primke_fin.TabIndex = 13
        Me.lbl_stat_primke_fin.Text = "xPRIMKE - Fin:"
        Me.lbl_stat_primke_fin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_primke_kol
        '
        Me.lbl_primke_kol.AutoEllipsis = True
        Me.lbl_primke_kol.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_primke_kol.ForeColor = System.Drawing.Color.White
        Me.lbl_primke_kol.Location = New System.Drawing.Point(81, 326)
        Me.lbl_primke_kol.Name = "lbl_primke_kol"
        Me.lbl_primke_kol.Size = New System.Drawing.Size(96, 22)
        Me.lbl_primke_kol.TabIndex = 12
        Me.lbl_primke_kol.Text = "x 234.456,56"
        Me.lbl_primke_kol.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_primke_kol
        '
        Me.lbl_stat_primke_kol.Font = New System.Drawing.Font("Tahoma", 7.0!)
        Me.lbl_stat_primke_kol.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_primke_kol.Location = New System.Drawing.Point(2, 326)
        Me.lbl_stat_primke_kol.Name = "lbl_stat_primke_kol"
        Me.lbl_stat_primke_kol.Size = New System.Drawing.Size(78, 22)
        Me.lbl_stat_primke_kol.TabIndex = 11
        Me.lbl_stat_primke_kol.Text = "xPRIMKE - Kol:"
        Me.lbl_stat_primke_kol.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel_left
        '
        Me.panel_left.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.panel_left.Controls.Add(Me.picbox_main)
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
        Me.panel_left.Location = New System.Drawing.Point(2, 74)
        Me.panel_left.Name = "panel_left"
        Me.panel_left.Size = New System.Drawing.Size(180, 559)
        Me.panel_left.TabIndex = 2
        '
        'picbox_main
        '
        Me.picbox_main.Image = CType(resources.GetObject("picbox_main.Image"), System.Drawing.Image)
        Me.picbox_main.Location = New System.Drawing.Point(6, 3)
        Me.picbox_main.Name = "picbox_main"
        Me.picbox_main.Size = New System.Drawing.Size(170, 130)
        Me.picbox_main.TabIndex = 31
        Me.picbox_main.TabStop = False
        '
        'lbl_stat_fin_2
        '
        Me.lbl_stat_fin_2.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_fin_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_fin_2.Location = New System.Drawing.Point(2, 268)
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
        Me.lbl_stat_kol_2.Location = New System.Drawing.Point(2, 241)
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
        Me.lbl_stat_fin_1.Location = New System.Drawing.Point(2, 191)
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
        Me.lbl_stat_ukupan_utrosak.Location = New System.Drawing.Point(2, 220)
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
        Me.lbl_stat_kol_1.Location = New System.Drawing.Point(2, 164)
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
        Me.lbl_stat_ukupna_nabava.Location = New System.Drawing.Point(2, 143)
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
        Me.lbl_stat_ukupno_po_dokumentima.Location = New System.Drawing.Point(2, 301)
        Me.lbl_stat_ukupno_po_dokumentima.Name = "lbl_stat_ukupno_po_dokumentima"
        Me.lbl_stat_ukupno_po_dokumentima.Size = New System.Drawing.Size(175, 20)
        Me.lbl_stat_ukupno_po_dokumentima.TabIndex = 10
        Me.lbl_stat_ukupno_po_dokumentima.Text = "x UKUPNO PO DOKUMENTIMA"
        Me.lbl_stat_ukupno_po_dokumentima.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Skladiste_Report_KARTICA_SIROVINE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.panel_left)
        Me.Controls.Add(Me.panel_header)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.SplitContainerMain)
        Me.Controls.Add(Me.lbl_sirovina)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_Report_KARTICA_SIROVINE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_Report_KARTICA_SIROVINE"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelGrid.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerMain.Panel1.ResumeLayout(False)
        Me.SplitContainerMain.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.panel_header.ResumeLayout(False)
        Me.panel_left.ResumeLayout(False)
        CType(Me.picbox_main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
