Partial Class frm_Skladiste_Report_SKLADISTE_DETALJNO
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance94 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skladiste_Report_SKLADISTE_DETALJNO))
        Dim Appearance105 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance106 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement11 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement12 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement13 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement14 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement15 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement16 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_Total = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lbl_SortBy_Counter = New System.Windows.Forms.Label()
        Me.lbl_CurGroup_Filter = New System.Windows.Forms.Label()
        Me.lbl_Desciption = New System.Windows.Forms.Label()
        Me.UltraButton_Redoslijed = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_DetaljiSirovine = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraChart_Main = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_Keyboard = New Infragistics.Win.Misc.UltraButton()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel_Bottom_Buttons_2 = New System.Windows.Forms.Panel()
        Me.UltraButton_KategorijaSirovina = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Filter = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_GrupaSirovina = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Text = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Minus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_LeftAll = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Left = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Right = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_Plus = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_All = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Graf_RightAll = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.SplitContainerMain = New System.Windows.Forms.SplitContainer()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lab_F_options_3 = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_search = New System.Windows.Forms.Label()
        Me.panel_pretraga = New System.Windows.Forms.Panel()
        Me.Panel_Bottom_Buttons_1 = New System.Windows.Forms.Panel()
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrid.SuspendLayout()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons_2.SuspendLayout()
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerMain.Panel1.SuspendLayout()
        Me.SplitContainerMain.Panel2.SuspendLayout()
        Me.SplitContainerMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.panel_pretraga.SuspendLayout()
        Me.Panel_Bottom_Buttons_1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 667)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_2.TabIndex = 4
        Me.lab_F_options_2.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena " & _
            "podataka"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(62, 584)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(611, 38)
        Me.lbl_stat_1.TabIndex = 2
        Me.lbl_stat_1.Text = "x Ukupna vrijednost po prosjecnim nabavnim cijenama:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Total
        '
        Me.lbl_Total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Total.AutoEllipsis = True
        Me.lbl_Total.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Total.Location = New System.Drawing.Point(679, 584)
        Me.lbl_Total.Name = "lbl_Total"
        Me.lbl_Total.Size = New System.Drawing.Size(306, 38)
        Me.lbl_Total.TabIndex = 0
        Me.lbl_Total.Text = "x 12.567,89"
        Me.lbl_Total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(8, 3)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(982, 36)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x STANJE SKLADIŠTA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_SortBy_Counter
        '
        Me.lbl_SortBy_Counter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_SortBy_Counter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_SortBy_Counter.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_SortBy_Counter.Location = New System.Drawing.Point(8, 63)
        Me.lbl_SortBy_Counter.Name = "lbl_SortBy_Counter"
        Me.lbl_SortBy_Counter.Size = New System.Drawing.Size(982, 20)
        Me.lbl_SortBy_Counter.TabIndex = 2
        Me.lbl_SortBy_Counter.Text = "x Redoslijed: Prema imenu sirovine          xBroj sirovina u listi: 34"
        Me.lbl_SortBy_Counter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_CurGroup_Filter
        '
        Me.lbl_CurGroup_Filter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_CurGroup_Filter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_CurGroup_Filter.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_CurGroup_Filter.Location = New System.Drawing.Point(8, 84)
        Me.lbl_CurGroup_Filter.Name = "lbl_CurGroup_Filter"
        Me.lbl_CurGroup_Filter.Size = New System.Drawing.Size(982, 20)
        Me.lbl_CurGroup_Filter.TabIndex = 3
        Me.lbl_CurGroup_Filter.Text = "x Grupa sirovina: VINO          Filter: Kolicina ispod min.vrijednosti"
        Me.lbl_CurGroup_Filter.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_Desciption
        '
        Me.lbl_Desciption.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Desciption.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Desciption.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_Desciption.Location = New System.Drawing.Point(8, 40)
        Me.lbl_Desciption.Name = "lbl_Desciption"
        Me.lbl_Desciption.Size = New System.Drawing.Size(982, 22)
        Me.lbl_Desciption.TabIndex = 1
        Me.lbl_Desciption.Text = "x Period: 12.12.2014"
        Me.lbl_Desciption.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Redoslijed
        '
        Me.UltraButton_Redoslijed.AcceptsFocus = False
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Redoslijed.Appearance = Appearance49
        Me.UltraButton_Redoslijed.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Redoslijed.Location = New System.Drawing.Point(110, 3)
        Me.UltraButton_Redoslijed.Name = "UltraButton_Redoslijed"
        Me.UltraButton_Redoslijed.Size = New System.Drawing.Size(120, 44)
        Me.UltraButton_Redoslijed.TabIndex = 9
        Me.UltraButton_Redoslijed.Text = "x Redoslijed"
        Me.UltraButton_Redoslijed.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_DetaljiSirovine
        '
        Me.UltraButton_DetaljiSirovine.AcceptsFocus = False
        Appearance94.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_DetaljiSirovine.Appearance = Appearance94
        Me.UltraButton_DetaljiSirovine.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_DetaljiSirovine.Location = New System.Drawing.Point(755, 3)
        Me.UltraButton_DetaljiSirovine.Name = "UltraButton_DetaljiSirovine"
        Me.UltraButton_DetaljiSirovine.Size = New System.Drawing.Size(120, 44)
        Me.UltraButton_DetaljiSirovine.TabIndex = 11
        Me.UltraButton_DetaljiSirovine.Text = "x Detalji sirovine "
        Me.UltraButton_DetaljiSirovine.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance103.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance103.Image = CType(resources.GetObject("Appearance12.Image"), Object)
        Appearance103.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance103.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance103
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(36, 36)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(878, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(120, 44)
        Me.UltraButton_Cancel.TabIndex = 12
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance105.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance105
        Me.UltraButton_Tisak.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(632, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(120, 44)
        Me.UltraButton_Tisak.TabIndex = 10
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance106.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance106.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance106.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance106.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance106
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 14)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 47)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance112.Image = CType(resources.GetObject("Appearance8.Image"), Object)
        Appearance112.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance112.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance112
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 166)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 47)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance113.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance113.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance113.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance113.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance113
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 115)
        Me.UltraButton_down.Name = "UltraButton_down"
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 47)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance114.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance114.Image = CType(resources.GetObject("Appearance10.Image"), Object)
        Appearance114.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance114.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance114
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 65)
        Me.UltraButton_up.Name = "UltraButton_up"
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 47)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraChart_Main
        '
        Me.UltraChart_Main.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement11.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement11.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.UltraChart_Main.Axis.PE = PaintElement11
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
        Me.UltraChart_Main.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.OpaqueBlendedSkin
        PaintElement12.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement12.Fill = System.Drawing.Color.FromArgb(CType(CType(108, Byte), Integer), CType(CType(162, Byte), Integer), CType(CType(36, Byte), Integer))
        PaintElement12.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
        PaintElement12.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        PaintElement13.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement13.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        PaintElement13.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
        PaintElement13.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement14.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement14.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        PaintElement14.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
        PaintElement14.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        PaintElement15.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement15.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        PaintElement15.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
        PaintElement15.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        PaintElement16.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement16.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        PaintElement16.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.ForwardDiagonal
        PaintElement16.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.UltraChart_Main.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement12, PaintElement13, PaintElement14, PaintElement15, PaintElement16})
        Me.UltraChart_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraChart_Main.Enabled = False
        Me.UltraChart_Main.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraChart_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraChart_Main.Name = "UltraChart_Main"
        Me.UltraChart_Main.Size = New System.Drawing.Size(998, 176)
        Me.UltraChart_Main.TabIndex = 55
        Me.UltraChart_Main.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid.Location = New System.Drawing.Point(0, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(998, 269)
        Me.PanelGrid.TabIndex = 0
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_Keyboard)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(905, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(87, 266)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_Keyboard
        '
        Me.UltraButton_Keyboard.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.ForeColor = System.Drawing.Color.Gray
        Appearance15.Image = CType(resources.GetObject("Appearance30.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Keyboard.Appearance = Appearance15
        Me.UltraButton_Keyboard.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Keyboard.ImageSize = New System.Drawing.Size(64, 64)
        Me.UltraButton_Keyboard.Location = New System.Drawing.Point(1, 218)
        Me.UltraButton_Keyboard.Name = "UltraButton_Keyboard"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Keyboard.PressedAppearance = Appearance16
        Me.UltraButton_Keyboard.ShowOutline = False
        Me.UltraButton_Keyboard.Size = New System.Drawing.Size(84, 47)
        Me.UltraButton_Keyboard.TabIndex = 5
        Me.UltraButton_Keyboard.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance17
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance19
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Rectangular
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance20
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance21.BackColor = System.Drawing.Color.Black
        ScrollBarLook2.Appearance = Appearance21
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook2
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(900, 266)
        Me.UltraGrid_Main.TabIndex = 2
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel_Bottom_Buttons_2
        '
        Me.Panel_Bottom_Buttons_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons_2.Controls.Add(Me.UltraButton_KategorijaSirovina)
        Me.Panel_Bottom_Buttons_2.Controls.Add(Me.UltraButton_Filter)
        Me.Panel_Bottom_Buttons_2.Controls.Add(Me.UltraButton_GrupaSirovina)
        Me.Panel_Bottom_Buttons_2.Controls.Add(Me.UltraButton_Redoslijed)
        Me.Panel_Bottom_Buttons_2.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons_2.Controls.Add(Me.UltraButton_DetaljiSirovine)
        Me.Panel_Bottom_Buttons_2.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons_2.Location = New System.Drawing.Point(9, 665)
        Me.Panel_Bottom_Buttons_2.Name = "Panel_Bottom_Buttons_2"
        Me.Panel_Bottom_Buttons_2.Size = New System.Drawing.Size(979, 54)
        Me.Panel_Bottom_Buttons_2.TabIndex = 7
        '
        'UltraButton_KategorijaSirovina
        '
        Me.UltraButton_KategorijaSirovina.AcceptsFocus = False
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_KategorijaSirovina.Appearance = Appearance26
        Me.UltraButton_KategorijaSirovina.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_KategorijaSirovina.Location = New System.Drawing.Point(386, 3)
        Me.UltraButton_KategorijaSirovina.Name = "UltraButton_KategorijaSirovina"
        Me.UltraButton_KategorijaSirovina.Size = New System.Drawing.Size(120, 44)
        Me.UltraButton_KategorijaSirovina.TabIndex = 15
        Me.UltraButton_KategorijaSirovina.Text = "xKateg. sirovina"
        Me.UltraButton_KategorijaSirovina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Filter
        '
        Me.UltraButton_Filter.AcceptsFocus = False
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Filter.Appearance = Appearance25
        Me.UltraButton_Filter.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Filter.Location = New System.Drawing.Point(250, 3)
        Me.UltraButton_Filter.Name = "UltraButton_Filter"
        Me.UltraButton_Filter.Size = New System.Drawing.Size(120, 44)
        Me.UltraButton_Filter.TabIndex = 14
        Me.UltraButton_Filter.Text = "xFilter"
        Me.UltraButton_Filter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_GrupaSirovina
        '
        Me.UltraButton_GrupaSirovina.AcceptsFocus = False
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_GrupaSirovina.Appearance = Appearance24
        Me.UltraButton_GrupaSirovina.Font = New System.Drawing.Font("Tahoma", 12.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_GrupaSirovina.Location = New System.Drawing.Point(510, 3)
        Me.UltraButton_GrupaSirovina.Name = "UltraButton_GrupaSirovina"
        Me.UltraButton_GrupaSirovina.Size = New System.Drawing.Size(120, 44)
        Me.UltraButton_GrupaSirovina.TabIndex = 13
        Me.UltraButton_GrupaSirovina.Text = "xGrupa sirovina"
        Me.UltraButton_GrupaSirovina.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf
        '
        Me.UltraButton_Graf.AcceptsFocus = False
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.Appearance = Appearance8
        Me.UltraButton_Graf.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_Graf.Name = "UltraButton_Graf"
        Me.UltraButton_Graf.Size = New System.Drawing.Size(100, 34)
        Me.UltraButton_Graf.TabIndex = 0
        Me.UltraButton_Graf.Text = "x Graf"
        Me.UltraButton_Graf.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Text
        '
        Me.UltraButton_Graf_Text.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.Appearance = Appearance9
        Me.UltraButton_Graf_Text.Location = New System.Drawing.Point(104, 3)
        Me.UltraButton_Graf_Text.Name = "UltraButton_Graf_Text"
        Me.UltraButton_Graf_Text.Size = New System.Drawing.Size(100, 34)
        Me.UltraButton_Graf_Text.TabIndex = 1
        Me.UltraButton_Graf_Text.Text = "x G text"
        Me.UltraButton_Graf_Text.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Minus
        '
        Me.UltraButton_Graf_Minus.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.Appearance = Appearance10
        Me.UltraButton_Graf_Minus.Location = New System.Drawing.Point(410, 3)
        Me.UltraButton_Graf_Minus.Name = "UltraButton_Graf_Minus"
        Me.UltraButton_Graf_Minus.Size = New System.Drawing.Size(100, 34)
        Me.UltraButton_Graf_Minus.TabIndex = 4
        Me.UltraButton_Graf_Minus.Text = "x G -"
        Me.UltraButton_Graf_Minus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_LeftAll
        '
        Me.UltraButton_Graf_LeftAll.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.Appearance = Appearance11
        Me.UltraButton_Graf_LeftAll.Location = New System.Drawing.Point(512, 3)
        Me.UltraButton_Graf_LeftAll.Name = "UltraButton_Graf_LeftAll"
        Me.UltraButton_Graf_LeftAll.Size = New System.Drawing.Size(100, 34)
        Me.UltraButton_Graf_LeftAll.TabIndex = 5
        Me.UltraButton_Graf_LeftAll.Text = "x G <<"
        Me.UltraButton_Graf_LeftAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Left
        '
        Me.UltraButton_Graf_Left.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.Appearance = Appearance12
        Me.UltraButton_Graf_Left.Location = New System.Drawing.Point(614, 3)
        Me.UltraButton_Graf_Left.Name = "UltraButton_Graf_Left"
        Me.UltraButton_Graf_Left.Size = New System.Drawing.Size(100, 34)
        Me.UltraButton_Graf_Left.TabIndex = 6
        Me.UltraButton_Graf_Left.Text = "x G <"
        Me.UltraButton_Graf_Left.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Right
        '
        Me.UltraButton_Graf_Right.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.Appearance = Appearance13
        Me.UltraButton_Graf_Right.Location = New System.Drawing.Point(716, 3)
        Me.UltraButton_Graf_Right.Name = "UltraButton_Graf_Right"
        Me.UltraButton_Graf_Right.Size = New System.Drawing.Size(100, 34)
        Me.UltraButton_Graf_Right.TabIndex = 7
        Me.UltraButton_Graf_Right.Text = "x G >"
        Me.UltraButton_Graf_Right.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Plus
        '
        Me.UltraButton_Graf_Plus.AcceptsFocus = False
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.Appearance = Appearance22
        Me.UltraButton_Graf_Plus.Location = New System.Drawing.Point(308, 3)
        Me.UltraButton_Graf_Plus.Name = "UltraButton_Graf_Plus"
        Me.UltraButton_Graf_Plus.Size = New System.Drawing.Size(100, 34)
        Me.UltraButton_Graf_Plus.TabIndex = 3
        Me.UltraButton_Graf_Plus.Text = "x G +"
        Me.UltraButton_Graf_Plus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_All
        '
        Me.UltraButton_Graf_All.AcceptsFocus = False
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.Appearance = Appearance23
        Me.UltraButton_Graf_All.Location = New System.Drawing.Point(206, 3)
        Me.UltraButton_Graf_All.Name = "UltraButton_Graf_All"
        Me.UltraButton_Graf_All.Size = New System.Drawing.Size(100, 34)
        Me.UltraButton_Graf_All.TabIndex = 2
        Me.UltraButton_Graf_All.Text = "x G sve"
        Me.UltraButton_Graf_All.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_RightAll
        '
        Me.UltraButton_Graf_RightAll.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.TextHAlignAsString = "Center"
        Me.UltraButton_Graf_RightAll.Appearance = Appearance1
        Me.UltraButton_Graf_RightAll.Location = New System.Drawing.Point(817, 3)
        Me.UltraButton_Graf_RightAll.Name = "UltraButton_Graf_RightAll"
        Me.UltraButton_Graf_RightAll.Size = New System.Drawing.Size(100, 34)
        Me.UltraButton_Graf_RightAll.TabIndex = 8
        Me.UltraButton_Graf_RightAll.Text = "x G >>"
        Me.UltraButton_Graf_RightAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 641)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_1.TabIndex = 5
        Me.lab_F_options_1.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena " & _
            "podataka"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainerMain
        '
        Me.SplitContainerMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerMain.IsSplitterFixed = True
        Me.SplitContainerMain.Location = New System.Drawing.Point(0, 135)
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
        Me.SplitContainerMain.Size = New System.Drawing.Size(998, 447)
        Me.SplitContainerMain.SplitterDistance = 176
        Me.SplitContainerMain.SplitterWidth = 2
        Me.SplitContainerMain.TabIndex = 56
        Me.SplitContainerMain.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraChart_Main)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(998, 176)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PanelGrid)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(998, 269)
        Me.Panel2.TabIndex = 1
        '
        'lab_F_options_3
        '
        Me.lab_F_options_3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_3.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_3.Location = New System.Drawing.Point(0, 693)
        Me.lab_F_options_3.Name = "lab_F_options_3"
        Me.lab_F_options_3.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_3.TabIndex = 57
        Me.lab_F_options_3.Text = "xxx F2 - Redoslijed    f3 - Notmativ    F5 - upis artikla    F6 - izmjena " & _
            "podataka"
        Me.lab_F_options_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(5, 0)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(466, 24)
        Me.lbl_stat_2.TabIndex = 58
        Me.lbl_stat_2.Text = "x Pretraga:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_search
        '
        Me.lbl_search.AutoEllipsis = True
        Me.lbl_search.ForeColor = System.Drawing.Color.White
        Me.lbl_search.Location = New System.Drawing.Point(480, 0)
        Me.lbl_search.Name = "lbl_search"
        Me.lbl_search.Size = New System.Drawing.Size(517, 24)
        Me.lbl_search.TabIndex = 59
        Me.lbl_search.Text = "x Search text goes here"
        Me.lbl_search.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'panel_pretraga
        '
        Me.panel_pretraga.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_pretraga.Controls.Add(Me.lbl_stat_2)
        Me.panel_pretraga.Controls.Add(Me.lbl_search)
        Me.panel_pretraga.Location = New System.Drawing.Point(9, 106)
        Me.panel_pretraga.Name = "panel_pretraga"
        Me.panel_pretraga.Size = New System.Drawing.Size(980, 24)
        Me.panel_pretraga.TabIndex = 60
        '
        'Panel_Bottom_Buttons_1
        '
        Me.Panel_Bottom_Buttons_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons_1.Controls.Add(Me.UltraButton_Graf)
        Me.Panel_Bottom_Buttons_1.Controls.Add(Me.UltraButton_Graf_RightAll)
        Me.Panel_Bottom_Buttons_1.Controls.Add(Me.UltraButton_Graf_All)
        Me.Panel_Bottom_Buttons_1.Controls.Add(Me.UltraButton_Graf_Plus)
        Me.Panel_Bottom_Buttons_1.Controls.Add(Me.UltraButton_Graf_Text)
        Me.Panel_Bottom_Buttons_1.Controls.Add(Me.UltraButton_Graf_Right)
        Me.Panel_Bottom_Buttons_1.Controls.Add(Me.UltraButton_Graf_Minus)
        Me.Panel_Bottom_Buttons_1.Controls.Add(Me.UltraButton_Graf_Left)
        Me.Panel_Bottom_Buttons_1.Controls.Add(Me.UltraButton_Graf_LeftAll)
        Me.Panel_Bottom_Buttons_1.Location = New System.Drawing.Point(9, 625)
        Me.Panel_Bottom_Buttons_1.Name = "Panel_Bottom_Buttons_1"
        Me.Panel_Bottom_Buttons_1.Size = New System.Drawing.Size(979, 40)
        Me.Panel_Bottom_Buttons_1.TabIndex = 61
        '
        'frm_Skladiste_Report_SKLADISTE_DETALJNO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.Panel_Bottom_Buttons_1)
        Me.Controls.Add(Me.panel_pretraga)
        Me.Controls.Add(Me.SplitContainerMain)
        Me.Controls.Add(Me.Panel_Bottom_Buttons_2)
        Me.Controls.Add(Me.lbl_Desciption)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_CurGroup_Filter)
        Me.Controls.Add(Me.lbl_Total)
        Me.Controls.Add(Me.lbl_SortBy_Counter)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lab_F_options_3)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Skladiste_Report_SKLADISTE_DETALJNO"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Skladiste_Report_SKLADISTE_DETALJNO"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrid.ResumeLayout(False)
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons_2.ResumeLayout(False)
        Me.SplitContainerMain.Panel1.ResumeLayout(False)
        Me.SplitContainerMain.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.panel_pretraga.ResumeLayout(False)
        Me.Panel_Bottom_Buttons_1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
