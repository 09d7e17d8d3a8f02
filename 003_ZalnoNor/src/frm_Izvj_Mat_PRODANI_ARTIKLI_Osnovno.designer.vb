Partial Class frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Look13 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno))
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_period = New System.Windows.Forms.Label()
        Me.lbl_Stat1 = New System.Windows.Forms.Label()
        Me.lbl_Stat2 = New System.Windows.Forms.Label()
        Me.lbl_Stat3 = New System.Windows.Forms.Label()
        Me.lbl_TOTAL = New System.Windows.Forms.Label()
        Me.lbl_PDV = New System.Windows.Forms.Label()
        Me.lbl_PNP = New System.Windows.Forms.Label()
        Me.lbl_Stat_pice_PNP = New System.Windows.Forms.Label()
        Me.lbl_Stat_pice_PDV = New System.Windows.Forms.Label()
        Me.lbl_Stat_pice_UKUPNO = New System.Windows.Forms.Label()
        Me.lbl_TOTAL_PICE = New System.Windows.Forms.Label()
        Me.lbl_PDV_PICE = New System.Windows.Forms.Label()
        Me.lbl_PNP_PICE = New System.Windows.Forms.Label()
        Me.lbl_Stat_PICE = New System.Windows.Forms.Label()
        Me.lbl_Stat_HRANA = New System.Windows.Forms.Label()
        Me.lbl_Stat_hrana_PNP = New System.Windows.Forms.Label()
        Me.lbl_Stat_hrana_PDV = New System.Windows.Forms.Label()
        Me.lbl_Stat_hrana_UKUPNO = New System.Windows.Forms.Label()
        Me.lbl_TOTAL_HRANA = New System.Windows.Forms.Label()
        Me.lbl_PDV_HRANA = New System.Windows.Forms.Label()
        Me.lbl_PNP_HRANA = New System.Windows.Forms.Label()
        Me.lbl_Stat_OSTALO = New System.Windows.Forms.Label()
        Me.lbl_Stat_ostalo_PNP = New System.Windows.Forms.Label()
        Me.lbl_Stat_ostalo_PDV = New System.Windows.Forms.Label()
        Me.lbl_Stat_ostalo_UKUPNO = New System.Windows.Forms.Label()
        Me.lbl_TOTAL_OSTALO = New System.Windows.Forms.Label()
        Me.lbl_PDV_OSTALO = New System.Windows.Forms.Label()
        Me.lbl_PNP_OSTALO = New System.Windows.Forms.Label()
        Me.lbl_SortBy = New System.Windows.Forms.Label()
        Me.lbl_Stat4 = New System.Windows.Forms.Label()
        Me.lbl_osnovica = New System.Windows.Forms.Label()
        Me.lbl_Stat_ostalo_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_OSNOVICA_OSTALO = New System.Windows.Forms.Label()
        Me.lbl_Stat_hrana_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_OSNOVICA_HRANA = New System.Windows.Forms.Label()
        Me.lbl_Stat_pice_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_OSNOVICA_PICE = New System.Windows.Forms.Label()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraChart_Main = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.UltraButton_Graf = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Text = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_RightAll = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Minus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_LeftAll = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Left = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Right = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Plus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_All = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.SplitContainerMain = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lbl_Stat_trgovina_OSNOVICA = New System.Windows.Forms.Label()
        Me.lbl_OSNOVICA_TRGOVINA = New System.Windows.Forms.Label()
        Me.lbl_Stat_trgovina_PNP = New System.Windows.Forms.Label()
        Me.lbl_PNP_TRGOVINA = New System.Windows.Forms.Label()
        Me.lbl_Stat_TRGOVINA = New System.Windows.Forms.Label()
        Me.lbl_Stat_trgovina_PDV = New System.Windows.Forms.Label()
        Me.lbl_TOTAL_TRGOVINA = New System.Windows.Forms.Label()
        Me.lbl_PDV_TRGOVINA = New System.Windows.Forms.Label()
        Me.lbl_Stat_trgovina_UKUPNO = New System.Windows.Forms.Label()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrid.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerMain.Panel1.SuspendLayout()
        Me.SplitContainerMain.Panel2.SuspendLayout()
        Me.SplitContainerMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance46.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance46
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance44.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance44
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance45.FontData.BoldAsString = "True"
        Appearance45.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance45
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance43.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance43
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.[Single]
        Appearance48.BackColor = System.Drawing.Color.Black
        Look13.Appearance = Appearance48
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = Look13
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(690, 329)
        Me.UltraGrid_Main.TabIndex = 27
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 692)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(999, 26)
        Me.lab_F_options_2.TabIndex = 4
        Me.lab_F_options_2.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena p" & _
    "odataka"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(7, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(983, 42)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x PERIODICNO MATERIJALNO IZVJEŠĆE PRODANIH ARTIKALA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_period
        '
        Me.lbl_period.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_period.Location = New System.Drawing.Point(3, 45)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(995, 30)
        Me.lbl_period.TabIndex = 1
        Me.lbl_period.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat1
        '
        Me.lbl_Stat1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat1.Location = New System.Drawing.Point(384, 584)
        Me.lbl_Stat1.Name = "lbl_Stat1"
        Me.lbl_Stat1.Size = New System.Drawing.Size(170, 20)
        Me.lbl_Stat1.TabIndex = 3
        Me.lbl_Stat1.Text = "x PNP:"
        Me.lbl_Stat1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat2
        '
        Me.lbl_Stat2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat2.Location = New System.Drawing.Point(555, 584)
        Me.lbl_Stat2.Name = "lbl_Stat2"
        Me.lbl_Stat2.Size = New System.Drawing.Size(170, 20)
        Me.lbl_Stat2.TabIndex = 5
        Me.lbl_Stat2.Text = "x PDV:"
        Me.lbl_Stat2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat3
        '
        Me.lbl_Stat3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat3.Location = New System.Drawing.Point(726, 584)
        Me.lbl_Stat3.Name = "lbl_Stat3"
        Me.lbl_Stat3.Size = New System.Drawing.Size(170, 20)
        Me.lbl_Stat3.TabIndex = 7
        Me.lbl_Stat3.Text = "x Ukupno:"
        Me.lbl_Stat3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TOTAL
        '
        Me.lbl_TOTAL.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_TOTAL.AutoEllipsis = True
        Me.lbl_TOTAL.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TOTAL.ForeColor = System.Drawing.Color.White
        Me.lbl_TOTAL.Location = New System.Drawing.Point(726, 605)
        Me.lbl_TOTAL.Name = "lbl_TOTAL"
        Me.lbl_TOTAL.Size = New System.Drawing.Size(170, 30)
        Me.lbl_TOTAL.TabIndex = 8
        Me.lbl_TOTAL.Text = "x 12.433.234,45"
        Me.lbl_TOTAL.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_PDV
        '
        Me.lbl_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.ForeColor = System.Drawing.Color.White
        Me.lbl_PDV.Location = New System.Drawing.Point(555, 605)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(170, 30)
        Me.lbl_PDV.TabIndex = 6
        Me.lbl_PDV.Text = "x 12.433.234,45"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_PNP
        '
        Me.lbl_PNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PNP.AutoEllipsis = True
        Me.lbl_PNP.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP.ForeColor = System.Drawing.Color.White
        Me.lbl_PNP.Location = New System.Drawing.Point(384, 605)
        Me.lbl_PNP.Name = "lbl_PNP"
        Me.lbl_PNP.Size = New System.Drawing.Size(170, 30)
        Me.lbl_PNP.TabIndex = 4
        Me.lbl_PNP.Text = "x 1.433.234,45"
        Me.lbl_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_pice_PNP
        '
        Me.lbl_Stat_pice_PNP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_pice_PNP.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_pice_PNP.Location = New System.Drawing.Point(8, 37)
        Me.lbl_Stat_pice_PNP.Name = "lbl_Stat_pice_PNP"
        Me.lbl_Stat_pice_PNP.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_pice_PNP.TabIndex = 3
        Me.lbl_Stat_pice_PNP.Text = "x PNP:"
        Me.lbl_Stat_pice_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_pice_PDV
        '
        Me.lbl_Stat_pice_PDV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_pice_PDV.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_pice_PDV.Location = New System.Drawing.Point(8, 53)
        Me.lbl_Stat_pice_PDV.Name = "lbl_Stat_pice_PDV"
        Me.lbl_Stat_pice_PDV.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_pice_PDV.TabIndex = 5
        Me.lbl_Stat_pice_PDV.Text = "x PDV:"
        Me.lbl_Stat_pice_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_pice_UKUPNO
        '
        Me.lbl_Stat_pice_UKUPNO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_pice_UKUPNO.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_pice_UKUPNO.Location = New System.Drawing.Point(8, 69)
        Me.lbl_Stat_pice_UKUPNO.Name = "lbl_Stat_pice_UKUPNO"
        Me.lbl_Stat_pice_UKUPNO.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_pice_UKUPNO.TabIndex = 7
        Me.lbl_Stat_pice_UKUPNO.Text = "x Ukupno:"
        Me.lbl_Stat_pice_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TOTAL_PICE
        '
        Me.lbl_TOTAL_PICE.AutoEllipsis = True
        Me.lbl_TOTAL_PICE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TOTAL_PICE.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_TOTAL_PICE.Location = New System.Drawing.Point(91, 69)
        Me.lbl_TOTAL_PICE.Name = "lbl_TOTAL_PICE"
        Me.lbl_TOTAL_PICE.Size = New System.Drawing.Size(100, 16)
        Me.lbl_TOTAL_PICE.TabIndex = 8
        Me.lbl_TOTAL_PICE.Text = "x 234,45"
        Me.lbl_TOTAL_PICE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV_PICE
        '
        Me.lbl_PDV_PICE.AutoEllipsis = True
        Me.lbl_PDV_PICE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV_PICE.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PDV_PICE.Location = New System.Drawing.Point(91, 53)
        Me.lbl_PDV_PICE.Name = "lbl_PDV_PICE"
        Me.lbl_PDV_PICE.Size = New System.Drawing.Size(100, 16)
        Me.lbl_PDV_PICE.TabIndex = 6
        Me.lbl_PDV_PICE.Text = "x 234,45"
        Me.lbl_PDV_PICE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PNP_PICE
        '
        Me.lbl_PNP_PICE.AutoEllipsis = True
        Me.lbl_PNP_PICE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP_PICE.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PNP_PICE.Location = New System.Drawing.Point(91, 37)
        Me.lbl_PNP_PICE.Name = "lbl_PNP_PICE"
        Me.lbl_PNP_PICE.Size = New System.Drawing.Size(100, 16)
        Me.lbl_PNP_PICE.TabIndex = 4
        Me.lbl_PNP_PICE.Text = "x 234,45"
        Me.lbl_PNP_PICE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_PICE
        '
        Me.lbl_Stat_PICE.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_PICE.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_PICE.Location = New System.Drawing.Point(8, 2)
        Me.lbl_Stat_PICE.Name = "lbl_Stat_PICE"
        Me.lbl_Stat_PICE.Size = New System.Drawing.Size(183, 18)
        Me.lbl_Stat_PICE.TabIndex = 0
        Me.lbl_Stat_PICE.Text = "x Pice:"
        Me.lbl_Stat_PICE.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat_HRANA
        '
        Me.lbl_Stat_HRANA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_HRANA.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_HRANA.Location = New System.Drawing.Point(8, 87)
        Me.lbl_Stat_HRANA.Name = "lbl_Stat_HRANA"
        Me.lbl_Stat_HRANA.Size = New System.Drawing.Size(183, 18)
        Me.lbl_Stat_HRANA.TabIndex = 9
        Me.lbl_Stat_HRANA.Text = "x Hrana:"
        Me.lbl_Stat_HRANA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat_hrana_PNP
        '
        Me.lbl_Stat_hrana_PNP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_hrana_PNP.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_hrana_PNP.Location = New System.Drawing.Point(8, 122)
        Me.lbl_Stat_hrana_PNP.Name = "lbl_Stat_hrana_PNP"
        Me.lbl_Stat_hrana_PNP.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_hrana_PNP.TabIndex = 12
        Me.lbl_Stat_hrana_PNP.Text = "x PNP:"
        Me.lbl_Stat_hrana_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_hrana_PDV
        '
        Me.lbl_Stat_hrana_PDV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_hrana_PDV.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_hrana_PDV.Location = New System.Drawing.Point(8, 138)
        Me.lbl_Stat_hrana_PDV.Name = "lbl_Stat_hrana_PDV"
        Me.lbl_Stat_hrana_PDV.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_hrana_PDV.TabIndex = 14
        Me.lbl_Stat_hrana_PDV.Text = "x PDV:"
        Me.lbl_Stat_hrana_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_hrana_UKUPNO
        '
        Me.lbl_Stat_hrana_UKUPNO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_hrana_UKUPNO.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_hrana_UKUPNO.Location = New System.Drawing.Point(8, 154)
        Me.lbl_Stat_hrana_UKUPNO.Name = "lbl_Stat_hrana_UKUPNO"
        Me.lbl_Stat_hrana_UKUPNO.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_hrana_UKUPNO.TabIndex = 16
        Me.lbl_Stat_hrana_UKUPNO.Text = "x Ukupno:"
        Me.lbl_Stat_hrana_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TOTAL_HRANA
        '
        Me.lbl_TOTAL_HRANA.AutoEllipsis = True
        Me.lbl_TOTAL_HRANA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TOTAL_HRANA.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_TOTAL_HRANA.Location = New System.Drawing.Point(91, 154)
        Me.lbl_TOTAL_HRANA.Name = "lbl_TOTAL_HRANA"
        Me.lbl_TOTAL_HRANA.Size = New System.Drawing.Size(100, 16)
        Me.lbl_TOTAL_HRANA.TabIndex = 17
        Me.lbl_TOTAL_HRANA.Text = "x 234,45"
        Me.lbl_TOTAL_HRANA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV_HRANA
        '
        Me.lbl_PDV_HRANA.AutoEllipsis = True
        Me.lbl_PDV_HRANA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV_HRANA.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PDV_HRANA.Location = New System.Drawing.Point(91, 138)
        Me.lbl_PDV_HRANA.Name = "lbl_PDV_HRANA"
        Me.lbl_PDV_HRANA.Size = New System.Drawing.Size(100, 16)
        Me.lbl_PDV_HRANA.TabIndex = 15
        Me.lbl_PDV_HRANA.Text = "x 234,45"
        Me.lbl_PDV_HRANA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PNP_HRANA
        '
        Me.lbl_PNP_HRANA.AutoEllipsis = True
        Me.lbl_PNP_HRANA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP_HRANA.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PNP_HRANA.Location = New System.Drawing.Point(91, 122)
        Me.lbl_PNP_HRANA.Name = "lbl_PNP_HRANA"
        Me.lbl_PNP_HRANA.Size = New System.Drawing.Size(100, 16)
        Me.lbl_PNP_HRANA.TabIndex = 13
        Me.lbl_PNP_HRANA.Text = "x 234,45"
        Me.lbl_PNP_HRANA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_OSTALO
        '
        Me.lbl_Stat_OSTALO.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_OSTALO.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_OSTALO.Location = New System.Drawing.Point(8, 172)
        Me.lbl_Stat_OSTALO.Name = "lbl_Stat_OSTALO"
        Me.lbl_Stat_OSTALO.Size = New System.Drawing.Size(183, 18)
        Me.lbl_Stat_OSTALO.TabIndex = 18
        Me.lbl_Stat_OSTALO.Text = "x Ostalo:"
        Me.lbl_Stat_OSTALO.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat_ostalo_PNP
        '
        Me.lbl_Stat_ostalo_PNP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_ostalo_PNP.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_ostalo_PNP.Location = New System.Drawing.Point(8, 207)
        Me.lbl_Stat_ostalo_PNP.Name = "lbl_Stat_ostalo_PNP"
        Me.lbl_Stat_ostalo_PNP.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_ostalo_PNP.TabIndex = 21
        Me.lbl_Stat_ostalo_PNP.Text = "x PNP:"
        Me.lbl_Stat_ostalo_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_ostalo_PDV
        '
        Me.lbl_Stat_ostalo_PDV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_ostalo_PDV.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_ostalo_PDV.Location = New System.Drawing.Point(8, 223)
        Me.lbl_Stat_ostalo_PDV.Name = "lbl_Stat_ostalo_PDV"
        Me.lbl_Stat_ostalo_PDV.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_ostalo_PDV.TabIndex = 23
        Me.lbl_Stat_ostalo_PDV.Text = "x PDV:"
        Me.lbl_Stat_ostalo_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_ostalo_UKUPNO
        '
        Me.lbl_Stat_ostalo_UKUPNO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_ostalo_UKUPNO.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_ostalo_UKUPNO.Location = New System.Drawing.Point(8, 239)
        Me.lbl_Stat_ostalo_UKUPNO.Name = "lbl_Stat_ostalo_UKUPNO"
        Me.lbl_Stat_ostalo_UKUPNO.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_ostalo_UKUPNO.TabIndex = 25
        Me.lbl_Stat_ostalo_UKUPNO.Text = "x Ukupno:"
        Me.lbl_Stat_ostalo_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TOTAL_OSTALO
        '
        Me.lbl_TOTAL_OSTALO.AutoEllipsis = True
        Me.lbl_TOTAL_OSTALO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TOTAL_OSTALO.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_TOTAL_OSTALO.Location = New System.Drawing.Point(91, 239)
        Me.lbl_TOTAL_OSTALO.Name = "lbl_TOTAL_OSTALO"
        Me.lbl_TOTAL_OSTALO.Size = New System.Drawing.Size(100, 16)
        Me.lbl_TOTAL_OSTALO.TabIndex = 26
        Me.lbl_TOTAL_OSTALO.Text = "x 234,45"
        Me.lbl_TOTAL_OSTALO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV_OSTALO
        '
        Me.lbl_PDV_OSTALO.AutoEllipsis = True
        Me.lbl_PDV_OSTALO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV_OSTALO.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PDV_OSTALO.Location = New System.Drawing.Point(91, 223)
        Me.lbl_PDV_OSTALO.Name = "lbl_PDV_OSTALO"
        Me.lbl_PDV_OSTALO.Size = New System.Drawing.Size(100, 16)
        Me.lbl_PDV_OSTALO.TabIndex = 24
        Me.lbl_PDV_OSTALO.Text = "x 234,45"
        Me.lbl_PDV_OSTALO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PNP_OSTALO
        '
        Me.lbl_PNP_OSTALO.AutoEllipsis = True
        Me.lbl_PNP_OSTALO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP_OSTALO.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PNP_OSTALO.Location = New System.Drawing.Point(91, 207)
        Me.lbl_PNP_OSTALO.Name = "lbl_PNP_OSTALO"
        Me.lbl_PNP_OSTALO.Size = New System.Drawing.Size(100, 16)
        Me.lbl_PNP_OSTALO.TabIndex = 22
        Me.lbl_PNP_OSTALO.Text = "x 234,45"
        Me.lbl_PNP_OSTALO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_SortBy
        '
        Me.lbl_SortBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_SortBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_SortBy.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_SortBy.Location = New System.Drawing.Point(3, 76)
        Me.lbl_SortBy.Name = "lbl_SortBy"
        Me.lbl_SortBy.Size = New System.Drawing.Size(995, 18)
        Me.lbl_SortBy.TabIndex = 2
        Me.lbl_SortBy.Text = "x Slozeno prema:"
        Me.lbl_SortBy.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat4
        '
        Me.lbl_Stat4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat4.Location = New System.Drawing.Point(213, 584)
        Me.lbl_Stat4.Name = "lbl_Stat4"
        Me.lbl_Stat4.Size = New System.Drawing.Size(170, 20)
        Me.lbl_Stat4.TabIndex = 1
        Me.lbl_Stat4.Text = "x Osnovica:"
        Me.lbl_Stat4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_osnovica
        '
        Me.lbl_osnovica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_osnovica.AutoEllipsis = True
        Me.lbl_osnovica.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_osnovica.ForeColor = System.Drawing.Color.White
        Me.lbl_osnovica.Location = New System.Drawing.Point(213, 605)
        Me.lbl_osnovica.Name = "lbl_osnovica"
        Me.lbl_osnovica.Size = New System.Drawing.Size(170, 30)
        Me.lbl_osnovica.TabIndex = 2
        Me.lbl_osnovica.Text = "x 12.433.234,45"
        Me.lbl_osnovica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat_ostalo_OSNOVICA
        '
        Me.lbl_Stat_ostalo_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_ostalo_OSNOVICA.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_ostalo_OSNOVICA.Location = New System.Drawing.Point(8, 191)
        Me.lbl_Stat_ostalo_OSNOVICA.Name = "lbl_Stat_ostalo_OSNOVICA"
        Me.lbl_Stat_ostalo_OSNOVICA.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_ostalo_OSNOVICA.TabIndex = 19
        Me.lbl_Stat_ostalo_OSNOVICA.Text = "x Osnovica:"
        Me.lbl_Stat_ostalo_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_OSNOVICA_OSTALO
        '
        Me.lbl_OSNOVICA_OSTALO.AutoEllipsis = True
        Me.lbl_OSNOVICA_OSTALO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_OSNOVICA_OSTALO.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_OSNOVICA_OSTALO.Location = New System.Drawing.Point(91, 191)
        Me.lbl_OSNOVICA_OSTALO.Name = "lbl_OSNOVICA_OSTALO"
        Me.lbl_OSNOVICA_OSTALO.Size = New System.Drawing.Size(100, 16)
        Me.lbl_OSNOVICA_OSTALO.TabIndex = 20
        Me.lbl_OSNOVICA_OSTALO.Text = "x 234,45"
        Me.lbl_OSNOVICA_OSTALO.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_hrana_OSNOVICA
        '
        Me.lbl_Stat_hrana_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_hrana_OSNOVICA.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_hrana_OSNOVICA.Location = New System.Drawing.Point(8, 106)
        Me.lbl_Stat_hrana_OSNOVICA.Name = "lbl_Stat_hrana_OSNOVICA"
        Me.lbl_Stat_hrana_OSNOVICA.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_hrana_OSNOVICA.TabIndex = 10
        Me.lbl_Stat_hrana_OSNOVICA.Text = "x Osnovica:"
        Me.lbl_Stat_hrana_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_OSNOVICA_HRANA
        '
        Me.lbl_OSNOVICA_HRANA.AutoEllipsis = True
        Me.lbl_OSNOVICA_HRANA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_OSNOVICA_HRANA.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_OSNOVICA_HRANA.Location = New System.Drawing.Point(91, 106)
        Me.lbl_OSNOVICA_HRANA.Name = "lbl_OSNOVICA_HRANA"
        Me.lbl_OSNOVICA_HRANA.Size = New System.Drawing.Size(100, 16)
        Me.lbl_OSNOVICA_HRANA.TabIndex = 11
        Me.lbl_OSNOVICA_HRANA.Text = "x 234,45"
        Me.lbl_OSNOVICA_HRANA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_pice_OSNOVICA
        '
        Me.lbl_Stat_pice_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_pice_OSNOVICA.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_pice_OSNOVICA.Location = New System.Drawing.Point(8, 21)
        Me.lbl_Stat_pice_OSNOVICA.Name = "lbl_Stat_pice_OSNOVICA"
        Me.lbl_Stat_pice_OSNOVICA.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_pice_OSNOVICA.TabIndex = 1
        Me.lbl_Stat_pice_OSNOVICA.Text = "x Osnovica:"
        Me.lbl_Stat_pice_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_OSNOVICA_PICE
        '
        Me.lbl_OSNOVICA_PICE.AutoEllipsis = True
        Me.lbl_OSNOVICA_PICE.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_OSNOVICA_PICE.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_OSNOVICA_PICE.Location = New System.Drawing.Point(91, 21)
        Me.lbl_OSNOVICA_PICE.Name = "lbl_OSNOVICA_PICE"
        Me.lbl_OSNOVICA_PICE.Size = New System.Drawing.Size(100, 16)
        Me.lbl_OSNOVICA_PICE.TabIndex = 2
        Me.lbl_OSNOVICA_PICE.Text = "x 234,45"
        Me.lbl_OSNOVICA_PICE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.ForeColor = System.Drawing.Color.Gray
        Appearance9.Image = CType(resources.GetObject("Appearance6.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance9
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(4, 0)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance10
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 78)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.ForeColor = System.Drawing.Color.Gray
        Appearance11.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance11
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(4, 83)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance12
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 78)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.ForeColor = System.Drawing.Color.Gray
        Appearance13.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance13
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(4, 247)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance14
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 78)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance15
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(4, 165)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance16
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 78)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'PanelGrid
        '
        Me.PanelGrid.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelGrid.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Location = New System.Drawing.Point(197, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(791, 331)
        Me.PanelGrid.TabIndex = 29
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(696, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(94, 329)
        Me.Panel_Buttons_UpDown.TabIndex = 28
        '
        'UltraChart_Main
        '
        Me.UltraChart_Main.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart_Main.Axis.PE = PaintElement1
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
        Me.UltraChart_Main.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.X.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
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
        Me.UltraChart_Main.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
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
        Me.UltraChart_Main.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Y.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Y.TickmarkInterval = 200.0R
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
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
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
        Me.UltraChart_Main.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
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
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart_Main.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart_Main.Axis.Z2.Visible = False
        Me.UltraChart_Main.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart_Main.Border.CornerRadius = 5
        Me.UltraChart_Main.Border.Thickness = 0
        Me.UltraChart_Main.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UltraChart_Main.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
        PaintElement2.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement2.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        PaintElement3.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement3.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        PaintElement4.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement4.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        PaintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        PaintElement5.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement5.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        PaintElement6.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement6.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        PaintElement6.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        PaintElement6.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.UltraChart_Main.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement2, PaintElement3, PaintElement4, PaintElement5, PaintElement6})
        Me.UltraChart_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraChart_Main.EmptyChartText = "X Nema podataka za odabrani izvjestaj"
        Me.UltraChart_Main.Enabled = False
        Me.UltraChart_Main.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraChart_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraChart_Main.Name = "UltraChart_Main"
        Me.UltraChart_Main.Size = New System.Drawing.Size(988, 148)
        Me.UltraChart_Main.TabIndex = 46
        Me.UltraChart_Main.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance1
        Me.UltraButton_Redoslijed.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(744, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.PressedAppearance = Appearance2
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Redoslijed.TabIndex = 9
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance16.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance3
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(905, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance4
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Cancel.TabIndex = 11
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance5
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(824, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance6
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Tisak.TabIndex = 10
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Text)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_RightAll)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Minus)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_LeftAll)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Left)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Right)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_Plus)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Graf_All)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 638)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(982, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 6
        '
        'UltraButton_Graf
        '
        Me.UltraButton_Graf.AcceptsFocus = False
        Me.UltraButton_Graf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.Appearance = Appearance49
        Me.UltraButton_Graf.Location = New System.Drawing.Point(16, 3)
        Me.UltraButton_Graf.Name = "UltraButton_Graf"
        Appearance50.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.PressedAppearance = Appearance50
        Me.UltraButton_Graf.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Graf.TabIndex = 0
        Me.UltraButton_Graf.Text = "x Graf"
        Me.UltraButton_Graf.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Text
        '
        Me.UltraButton_Graf_Text.AcceptsFocus = False
        Me.UltraButton_Graf_Text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.Appearance = Appearance51
        Me.UltraButton_Graf_Text.Location = New System.Drawing.Point(102, 3)
        Me.UltraButton_Graf_Text.Name = "UltraButton_Graf_Text"
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.PressedAppearance = Appearance52
        Me.UltraButton_Graf_Text.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Graf_Text.TabIndex = 1
        Me.UltraButton_Graf_Text.Text = "x G text"
        Me.UltraButton_Graf_Text.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_RightAll
        '
        Me.UltraButton_Graf_RightAll.AcceptsFocus = False
        Me.UltraButton_Graf_RightAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_RightAll.Appearance = Appearance53
        Me.UltraButton_Graf_RightAll.Location = New System.Drawing.Point(664, 3)
        Me.UltraButton_Graf_RightAll.Name = "UltraButton_Graf_RightAll"
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_RightAll.PressedAppearance = Appearance54
        Me.UltraButton_Graf_RightAll.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_RightAll.TabIndex = 8
        Me.UltraButton_Graf_RightAll.Text = "x G >>"
        Me.UltraButton_Graf_RightAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Minus
        '
        Me.UltraButton_Graf_Minus.AcceptsFocus = False
        Me.UltraButton_Graf_Minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance55.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.Appearance = Appearance55
        Me.UltraButton_Graf_Minus.Location = New System.Drawing.Point(348, 3)
        Me.UltraButton_Graf_Minus.Name = "UltraButton_Graf_Minus"
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.PressedAppearance = Appearance56
        Me.UltraButton_Graf_Minus.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Minus.TabIndex = 4
        Me.UltraButton_Graf_Minus.Text = "x G -"
        Me.UltraButton_Graf_Minus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_LeftAll
        '
        Me.UltraButton_Graf_LeftAll.AcceptsFocus = False
        Me.UltraButton_Graf_LeftAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.Appearance = Appearance57
        Me.UltraButton_Graf_LeftAll.Location = New System.Drawing.Point(428, 3)
        Me.UltraButton_Graf_LeftAll.Name = "UltraButton_Graf_LeftAll"
        Appearance58.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.PressedAppearance = Appearance58
        Me.UltraButton_Graf_LeftAll.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_LeftAll.TabIndex = 5
        Me.UltraButton_Graf_LeftAll.Text = "x G <<"
        Me.UltraButton_Graf_LeftAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Left
        '
        Me.UltraButton_Graf_Left.AcceptsFocus = False
        Me.UltraButton_Graf_Left.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance59.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.Appearance = Appearance59
        Me.UltraButton_Graf_Left.Location = New System.Drawing.Point(508, 3)
        Me.UltraButton_Graf_Left.Name = "UltraButton_Graf_Left"
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.PressedAppearance = Appearance60
        Me.UltraButton_Graf_Left.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Left.TabIndex = 6
        Me.UltraButton_Graf_Left.Text = "x G <"
        Me.UltraButton_Graf_Left.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Right
        '
        Me.UltraButton_Graf_Right.AcceptsFocus = False
        Me.UltraButton_Graf_Right.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance61.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.Appearance = Appearance61
        Me.UltraButton_Graf_Right.Location = New System.Drawing.Point(584, 3)
        Me.UltraButton_Graf_Right.Name = "UltraButton_Graf_Right"
        Appearance62.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.PressedAppearance = Appearance62
        Me.UltraButton_Graf_Right.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Right.TabIndex = 7
        Me.UltraButton_Graf_Right.Text = "x G >"
        Me.UltraButton_Graf_Right.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Plus
        '
        Me.UltraButton_Graf_Plus.AcceptsFocus = False
        Me.UltraButton_Graf_Plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.Appearance = Appearance63
        Me.UltraButton_Graf_Plus.Location = New System.Drawing.Point(268, 3)
        Me.UltraButton_Graf_Plus.Name = "UltraButton_Graf_Plus"
        Appearance64.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.PressedAppearance = Appearance64
        Me.UltraButton_Graf_Plus.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Plus.TabIndex = 3
        Me.UltraButton_Graf_Plus.Text = "x G +"
        Me.UltraButton_Graf_Plus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_All
        '
        Me.UltraButton_Graf_All.AcceptsFocus = False
        Me.UltraButton_Graf_All.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance65.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.Appearance = Appearance65
        Me.UltraButton_Graf_All.Location = New System.Drawing.Point(188, 3)
        Me.UltraButton_Graf_All.Name = "UltraButton_Graf_All"
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.PressedAppearance = Appearance66
        Me.UltraButton_Graf_All.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_All.TabIndex = 2
        Me.UltraButton_Graf_All.Text = "x G sve"
        Me.UltraButton_Graf_All.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 666)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(999, 26)
        Me.lab_F_options_1.TabIndex = 5
        Me.lab_F_options_1.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena p" & _
    "odataka"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainerMain
        '
        Me.SplitContainerMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerMain.IsSplitterFixed = True
        Me.SplitContainerMain.Location = New System.Drawing.Point(5, 98)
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
        Me.SplitContainerMain.Size = New System.Drawing.Size(988, 483)
        Me.SplitContainerMain.SplitterDistance = 148
        Me.SplitContainerMain.SplitterWidth = 2
        Me.SplitContainerMain.TabIndex = 7
        Me.SplitContainerMain.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraChart_Main)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(988, 148)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lbl_Stat_trgovina_OSNOVICA)
        Me.Panel2.Controls.Add(Me.lbl_OSNOVICA_TRGOVINA)
        Me.Panel2.Controls.Add(Me.lbl_Stat_trgovina_PNP)
        Me.Panel2.Controls.Add(Me.lbl_PNP_TRGOVINA)
        Me.Panel2.Controls.Add(Me.lbl_Stat_TRGOVINA)
        Me.Panel2.Controls.Add(Me.lbl_Stat_trgovina_PDV)
        Me.Panel2.Controls.Add(Me.lbl_TOTAL_TRGOVINA)
        Me.Panel2.Controls.Add(Me.lbl_PDV_TRGOVINA)
        Me.Panel2.Controls.Add(Me.lbl_Stat_trgovina_UKUPNO)
        Me.Panel2.Controls.Add(Me.lbl_Stat_PICE)
        Me.Panel2.Controls.Add(Me.lbl_Stat_ostalo_OSNOVICA)
        Me.Panel2.Controls.Add(Me.PanelGrid)
        Me.Panel2.Controls.Add(Me.lbl_PNP_PICE)
        Me.Panel2.Controls.Add(Me.lbl_Stat_hrana_PDV)
        Me.Panel2.Controls.Add(Me.lbl_OSNOVICA_OSTALO)
        Me.Panel2.Controls.Add(Me.lbl_Stat_hrana_UKUPNO)
        Me.Panel2.Controls.Add(Me.lbl_PDV_PICE)
        Me.Panel2.Controls.Add(Me.lbl_Stat_hrana_PNP)
        Me.Panel2.Controls.Add(Me.lbl_Stat_hrana_OSNOVICA)
        Me.Panel2.Controls.Add(Me.lbl_TOTAL_HRANA)
        Me.Panel2.Controls.Add(Me.lbl_OSNOVICA_PICE)
        Me.Panel2.Controls.Add(Me.lbl_Stat_HRANA)
        Me.Panel2.Controls.Add(Me.lbl_Stat_ostalo_PNP)
        Me.Panel2.Controls.Add(Me.lbl_PDV_HRANA)
        Me.Panel2.Controls.Add(Me.lbl_TOTAL_PICE)
        Me.Panel2.Controls.Add(Me.lbl_Stat_pice_PDV)
        Me.Panel2.Controls.Add(Me.lbl_PNP_OSTALO)
        Me.Panel2.Controls.Add(Me.lbl_PNP_HRANA)
        Me.Panel2.Controls.Add(Me.lbl_Stat_OSTALO)
        Me.Panel2.Controls.Add(Me.lbl_Stat_pice_UKUPNO)
        Me.Panel2.Controls.Add(Me.lbl_Stat_ostalo_PDV)
        Me.Panel2.Controls.Add(Me.lbl_TOTAL_OSTALO)
        Me.Panel2.Controls.Add(Me.lbl_OSNOVICA_HRANA)
        Me.Panel2.Controls.Add(Me.lbl_Stat_pice_PNP)
        Me.Panel2.Controls.Add(Me.lbl_PDV_OSTALO)
        Me.Panel2.Controls.Add(Me.lbl_Stat_ostalo_UKUPNO)
        Me.Panel2.Controls.Add(Me.lbl_Stat_pice_OSNOVICA)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(988, 333)
        Me.Panel2.TabIndex = 1
        '
        'lbl_Stat_trgovina_OSNOVICA
        '
        Me.lbl_Stat_trgovina_OSNOVICA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_trgovina_OSNOVICA.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_trgovina_OSNOVICA.Location = New System.Drawing.Point(8, 276)
        Me.lbl_Stat_trgovina_OSNOVICA.Name = "lbl_Stat_trgovina_OSNOVICA"
        Me.lbl_Stat_trgovina_OSNOVICA.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_trgovina_OSNOVICA.TabIndex = 31
        Me.lbl_Stat_trgovina_OSNOVICA.Text = "x Osnovica:"
        Me.lbl_Stat_trgovina_OSNOVICA.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_OSNOVICA_TRGOVINA
        '
        Me.lbl_OSNOVICA_TRGOVINA.AutoEllipsis = True
        Me.lbl_OSNOVICA_TRGOVINA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_OSNOVICA_TRGOVINA.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_OSNOVICA_TRGOVINA.Location = New System.Drawing.Point(91, 276)
        Me.lbl_OSNOVICA_TRGOVINA.Name = "lbl_OSNOVICA_TRGOVINA"
        Me.lbl_OSNOVICA_TRGOVINA.Size = New System.Drawing.Size(100, 16)
        Me.lbl_OSNOVICA_TRGOVINA.TabIndex = 32
        Me.lbl_OSNOVICA_TRGOVINA.Text = "x 234,45"
        Me.lbl_OSNOVICA_TRGOVINA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_trgovina_PNP
        '
        Me.lbl_Stat_trgovina_PNP.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_trgovina_PNP.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_trgovina_PNP.Location = New System.Drawing.Point(8, 292)
        Me.lbl_Stat_trgovina_PNP.Name = "lbl_Stat_trgovina_PNP"
        Me.lbl_Stat_trgovina_PNP.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_trgovina_PNP.TabIndex = 33
        Me.lbl_Stat_trgovina_PNP.Text = "x PNP:"
        Me.lbl_Stat_trgovina_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_PNP_TRGOVINA
        '
        Me.lbl_PNP_TRGOVINA.AutoEllipsis = True
        Me.lbl_PNP_TRGOVINA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP_TRGOVINA.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PNP_TRGOVINA.Location = New System.Drawing.Point(91, 292)
        Me.lbl_PNP_TRGOVINA.Name = "lbl_PNP_TRGOVINA"
        Me.lbl_PNP_TRGOVINA.Size = New System.Drawing.Size(100, 16)
        Me.lbl_PNP_TRGOVINA.TabIndex = 34
        Me.lbl_PNP_TRGOVINA.Text = "x 234,45"
        Me.lbl_PNP_TRGOVINA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_TRGOVINA
        '
        Me.lbl_Stat_TRGOVINA.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_TRGOVINA.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_TRGOVINA.Location = New System.Drawing.Point(8, 257)
        Me.lbl_Stat_TRGOVINA.Name = "lbl_Stat_TRGOVINA"
        Me.lbl_Stat_TRGOVINA.Size = New System.Drawing.Size(183, 18)
        Me.lbl_Stat_TRGOVINA.TabIndex = 30
        Me.lbl_Stat_TRGOVINA.Text = "x Trgovina:"
        Me.lbl_Stat_TRGOVINA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Stat_trgovina_PDV
        '
        Me.lbl_Stat_trgovina_PDV.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_trgovina_PDV.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_trgovina_PDV.Location = New System.Drawing.Point(8, 308)
        Me.lbl_Stat_trgovina_PDV.Name = "lbl_Stat_trgovina_PDV"
        Me.lbl_Stat_trgovina_PDV.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_trgovina_PDV.TabIndex = 35
        Me.lbl_Stat_trgovina_PDV.Text = "x PDV:"
        Me.lbl_Stat_trgovina_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_TOTAL_TRGOVINA
        '
        Me.lbl_TOTAL_TRGOVINA.AutoEllipsis = True
        Me.lbl_TOTAL_TRGOVINA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_TOTAL_TRGOVINA.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_TOTAL_TRGOVINA.Location = New System.Drawing.Point(91, 324)
        Me.lbl_TOTAL_TRGOVINA.Name = "lbl_TOTAL_TRGOVINA"
        Me.lbl_TOTAL_TRGOVINA.Size = New System.Drawing.Size(100, 16)
        Me.lbl_TOTAL_TRGOVINA.TabIndex = 38
        Me.lbl_TOTAL_TRGOVINA.Text = "x 234,45"
        Me.lbl_TOTAL_TRGOVINA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_PDV_TRGOVINA
        '
        Me.lbl_PDV_TRGOVINA.AutoEllipsis = True
        Me.lbl_PDV_TRGOVINA.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV_TRGOVINA.ForeColor = System.Drawing.Color.LightSteelBlue
        Me.lbl_PDV_TRGOVINA.Location = New System.Drawing.Point(91, 308)
        Me.lbl_PDV_TRGOVINA.Name = "lbl_PDV_TRGOVINA"
        Me.lbl_PDV_TRGOVINA.Size = New System.Drawing.Size(100, 16)
        Me.lbl_PDV_TRGOVINA.TabIndex = 36
        Me.lbl_PDV_TRGOVINA.Text = "x 234,45"
        Me.lbl_PDV_TRGOVINA.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_Stat_trgovina_UKUPNO
        '
        Me.lbl_Stat_trgovina_UKUPNO.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat_trgovina_UKUPNO.ForeColor = System.Drawing.Color.SteelBlue
        Me.lbl_Stat_trgovina_UKUPNO.Location = New System.Drawing.Point(8, 324)
        Me.lbl_Stat_trgovina_UKUPNO.Name = "lbl_Stat_trgovina_UKUPNO"
        Me.lbl_Stat_trgovina_UKUPNO.Size = New System.Drawing.Size(82, 16)
        Me.lbl_Stat_trgovina_UKUPNO.TabIndex = 37
        Me.lbl_Stat_trgovina_UKUPNO.Text = "x Ukupno:"
        Me.lbl_Stat_trgovina_UKUPNO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.lbl_Stat4)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_osnovica)
        Me.Controls.Add(Me.lbl_Stat1)
        Me.Controls.Add(Me.lbl_SortBy)
        Me.Controls.Add(Me.lbl_Stat2)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.lbl_Stat3)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_TOTAL)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lbl_PDV)
        Me.Controls.Add(Me.lbl_PNP)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.SplitContainerMain)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Mat_PRODANI_ARTIKLI_Osnovno"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrid.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.SplitContainerMain.Panel1.ResumeLayout(False)
        Me.SplitContainerMain.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
