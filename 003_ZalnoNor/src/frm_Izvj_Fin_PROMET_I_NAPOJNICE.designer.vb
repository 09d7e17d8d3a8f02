Partial Class frm_Izvj_Fin_PROMET_I_NAPOJNICE
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Fin_PROMET_I_NAPOJNICE))
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Me.rtxt_osnovno = New System.Windows.Forms.RichTextBox()
        Me.Panel_Graph_promet = New System.Windows.Forms.Panel()
        Me.ultraChart_promet_po_konobarima = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.ultraChart_promet_po_placanjima = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.lbl_stanje_gotovine = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_dnevni_polog = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_uk_PROMET = New System.Windows.Forms.Label()
        Me.lbl_pnp = New System.Windows.Forms.Label()
        Me.lbl_pdv = New System.Windows.Forms.Label()
        Me.lbl_osnovica = New System.Windows.Forms.Label()
        Me.lbl_stat_9 = New System.Windows.Forms.Label()
        Me.lbl_stat_8 = New System.Windows.Forms.Label()
        Me.lbl_stat_7 = New System.Windows.Forms.Label()
        Me.lbl_stat_6 = New System.Windows.Forms.Label()
        Me.lbl_stat_3 = New System.Windows.Forms.Label()
        Me.lbl_zavrsni_racun = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_pocetni_racun = New System.Windows.Forms.Label()
        Me.lbl_stat_1 = New System.Windows.Forms.Label()
        Me.lbl_uk_broj_racuna = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.btn_prikaz_prometa = New Infragistics.Win.Misc.UltraButton()
        Me.btn_prikaz_napojnica = New Infragistics.Win.Misc.UltraButton()
        Me.btn_prikaz_prometa_i_napojnica = New Infragistics.Win.Misc.UltraButton()
        Me.btn_graf_type = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.lbl_period = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.rtxt_detaljno = New System.Windows.Forms.RichTextBox()
        Me.panel_container = New System.Windows.Forms.Panel()
        Me.panel_promet_i_napojnice = New System.Windows.Forms.Panel()
        Me.lbl_uk_PROMET_I_NAPOJNICE = New System.Windows.Forms.Label()
        Me.lbl_stat_11 = New System.Windows.Forms.Label()
        Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA = New System.Windows.Forms.Label()
        Me.rtxt_napojnice_promet_osnovno = New System.Windows.Forms.RichTextBox()
        Me.rtxt_napojnice_promet_detaljno = New System.Windows.Forms.RichTextBox()
        Me.Panel_Graph_promet_i_napojnice = New System.Windows.Forms.Panel()
        Me.ultraChart_promet_i_napojnice_po_konobarima = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.ultraChart_promet_i_napojnice_po_placanjima = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.panel_napojnice = New System.Windows.Forms.Panel()
        Me.lbl_uk_NAPOJNICE = New System.Windows.Forms.Label()
        Me.rtxt_napojnice_osnovno = New System.Windows.Forms.RichTextBox()
        Me.Panel_Graph_napojnice = New System.Windows.Forms.Panel()
        Me.ultraChart_napojnice_po_konobarima = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.ultraChart_napojnice_po_placanjima = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.lbl_stat_10 = New System.Windows.Forms.Label()
        Me.rtxt_napojnice_detaljno = New System.Windows.Forms.RichTextBox()
        Me.lbl_main_IZVJESTAJ_NAPOJNICA = New System.Windows.Forms.Label()
        Me.panel_promet = New System.Windows.Forms.Panel()
        Me.lbl_main_IZVJESTAJ_PROMETA = New System.Windows.Forms.Label()
        Me.lab_F_options_1 = New System.Windows.Forms.Label()
        Me.lbl_stanje_gotovine_zbirno = New System.Windows.Forms.Label()
        Me.lbl_stat_13 = New System.Windows.Forms.Label()
        Me.lbl_dnevni_polog_zbirno = New System.Windows.Forms.Label()
        Me.lbl_stat_12 = New System.Windows.Forms.Label()
        Me.Panel_Graph_promet.SuspendLayout()
        CType(Me.ultraChart_promet_po_konobarima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraChart_promet_po_placanjima, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.panel_container.SuspendLayout()
        Me.panel_promet_i_napojnice.SuspendLayout()
        Me.Panel_Graph_promet_i_napojnice.SuspendLayout()
        CType(Me.ultraChart_promet_i_napojnice_po_konobarima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraChart_promet_i_napojnice_po_placanjima, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_napojnice.SuspendLayout()
        Me.Panel_Graph_napojnice.SuspendLayout()
        CType(Me.ultraChart_napojnice_po_konobarima, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraChart_napojnice_po_placanjima, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panel_promet.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtxt_osnovno
        '
        Me.rtxt_osnovno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt_osnovno.BackColor = System.Drawing.Color.Black
        Me.rtxt_osnovno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxt_osnovno.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt_osnovno.ForeColor = System.Drawing.Color.PowderBlue
        Me.rtxt_osnovno.Location = New System.Drawing.Point(120, 45)
        Me.rtxt_osnovno.Name = "rtxt_osnovno"
        Me.rtxt_osnovno.ReadOnly = True
        Me.rtxt_osnovno.Size = New System.Drawing.Size(426, 66)
        Me.rtxt_osnovno.TabIndex = 2
        Me.rtxt_osnovno.Text = "Ivka Primjerić    4.345.546,45"
        Me.rtxt_osnovno.WordWrap = False
        '
        'Panel_Graph_promet
        '
        Me.Panel_Graph_promet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Graph_promet.Controls.Add(Me.ultraChart_promet_po_konobarima)
        Me.Panel_Graph_promet.Controls.Add(Me.ultraChart_promet_po_placanjima)
        Me.Panel_Graph_promet.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Graph_promet.Name = "Panel_Graph_promet"
        Me.Panel_Graph_promet.Size = New System.Drawing.Size(114, 207)
        Me.Panel_Graph_promet.TabIndex = 0
        '
        'ultraChart_promet_po_konobarima
        '
        Me.ultraChart_promet_po_konobarima.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.HorizontalAreaChart
        Me.ultraChart_promet_po_konobarima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ultraChart_promet_po_konobarima.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_promet_po_konobarima.Axis.PE = PaintElement1
        Me.ultraChart_promet_po_konobarima.Axis.X.Extent = 60
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_konobarima.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_konobarima.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_konobarima.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.X.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_promet_po_konobarima.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_po_konobarima.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.X2.Labels.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_konobarima.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_konobarima.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_konobarima.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.X2.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.Y.Extent = 20
        Me.ultraChart_promet_po_konobarima.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_promet_po_konobarima.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_promet_po_konobarima.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_po_konobarima.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_po_konobarima.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_konobarima.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_konobarima.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_konobarima.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_promet_po_konobarima.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart_promet_po_konobarima.Axis.Y.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_promet_po_konobarima.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_po_konobarima.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.Y2.Labels.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_konobarima.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_konobarima.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_konobarima.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.Y2.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_po_konobarima.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_konobarima.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_konobarima.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_konobarima.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.Z.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_po_konobarima.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_konobarima.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_konobarima.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_konobarima.Axis.Z2.Labels.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_konobarima.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_konobarima.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_konobarima.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_konobarima.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_konobarima.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_konobarima.Axis.Z2.Visible = False
        Me.ultraChart_promet_po_konobarima.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_promet_po_konobarima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_promet_po_konobarima.Border.CornerRadius = 5
        Me.ultraChart_promet_po_konobarima.Border.Thickness = 0
        Me.ultraChart_promet_po_konobarima.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_promet_po_konobarima.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_promet_po_konobarima.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_promet_po_konobarima.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ultraChart_promet_po_konobarima.Enabled = False
        Me.ultraChart_promet_po_konobarima.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_promet_po_konobarima.Location = New System.Drawing.Point(4, 62)
        Me.ultraChart_promet_po_konobarima.Name = "ultraChart_promet_po_konobarima"
        Me.ultraChart_promet_po_konobarima.Size = New System.Drawing.Size(108, 136)
        Me.ultraChart_promet_po_konobarima.TabIndex = 48
        Me.ultraChart_promet_po_konobarima.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'ultraChart_promet_po_placanjima
        '
        Me.ultraChart_promet_po_placanjima.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.HorizontalAreaChart
        Me.ultraChart_promet_po_placanjima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ultraChart_promet_po_placanjima.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_promet_po_placanjima.Axis.PE = PaintElement2
        Me.ultraChart_promet_po_placanjima.Axis.X.Extent = 60
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_placanjima.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_placanjima.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_placanjima.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.X.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_promet_po_placanjima.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_po_placanjima.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.X2.Labels.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_placanjima.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_placanjima.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_placanjima.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.X2.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.Y.Extent = 20
        Me.ultraChart_promet_po_placanjima.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_promet_po_placanjima.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_promet_po_placanjima.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_po_placanjima.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_po_placanjima.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_placanjima.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_placanjima.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_placanjima.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_promet_po_placanjima.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart_promet_po_placanjima.Axis.Y.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_promet_po_placanjima.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_po_placanjima.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.Y2.Labels.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_placanjima.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_placanjima.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_placanjima.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.Y2.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_po_placanjima.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_placanjima.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_placanjima.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_placanjima.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.Z.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_po_placanjima.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_po_placanjima.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_po_placanjima.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_po_placanjima.Axis.Z2.Labels.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_po_placanjima.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_promet_po_placanjima.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_po_placanjima.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_po_placanjima.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_po_placanjima.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_promet_po_placanjima.Axis.Z2.Visible = False
        Me.ultraChart_promet_po_placanjima.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_promet_po_placanjima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_promet_po_placanjima.Border.CornerRadius = 5
        Me.ultraChart_promet_po_placanjima.Border.Thickness = 0
        Me.ultraChart_promet_po_placanjima.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_promet_po_placanjima.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_promet_po_placanjima.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_promet_po_placanjima.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ultraChart_promet_po_placanjima.Enabled = False
        Me.ultraChart_promet_po_placanjima.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_promet_po_placanjima.Location = New System.Drawing.Point(4, 2)
        Me.ultraChart_promet_po_placanjima.Name = "ultraChart_promet_po_placanjima"
        Me.ultraChart_promet_po_placanjima.Size = New System.Drawing.Size(107, 147)
        Me.ultraChart_promet_po_placanjima.TabIndex = 47
        Me.ultraChart_promet_po_placanjima.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'lbl_stanje_gotovine
        '
        Me.lbl_stanje_gotovine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stanje_gotovine.AutoEllipsis = True
        Me.lbl_stanje_gotovine.ForeColor = System.Drawing.Color.White
        Me.lbl_stanje_gotovine.Location = New System.Drawing.Point(319, 146)
        Me.lbl_stanje_gotovine.Name = "lbl_stanje_gotovine"
        Me.lbl_stanje_gotovine.Size = New System.Drawing.Size(161, 24)
        Me.lbl_stanje_gotovine.TabIndex = 7
        Me.lbl_stanje_gotovine.Text = "x3.322.456,56"
        Me.lbl_stanje_gotovine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(133, 146)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(184, 24)
        Me.lbl_stat_5.TabIndex = 6
        Me.lbl_stat_5.Text = "x Stanje gotovine u blagajni:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_dnevni_polog
        '
        Me.lbl_dnevni_polog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_dnevni_polog.AutoEllipsis = True
        Me.lbl_dnevni_polog.ForeColor = System.Drawing.Color.White
        Me.lbl_dnevni_polog.Location = New System.Drawing.Point(246, 121)
        Me.lbl_dnevni_polog.Name = "lbl_dnevni_polog"
        Me.lbl_dnevni_polog.Size = New System.Drawing.Size(234, 24)
        Me.lbl_dnevni_polog.TabIndex = 5
        Me.lbl_dnevni_polog.Text = "x322.456,56"
        Me.lbl_dnevni_polog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(134, 121)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(111, 24)
        Me.lbl_stat_4.TabIndex = 4
        Me.lbl_stat_4.Text = "x Dnevni polog:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_uk_PROMET
        '
        Me.lbl_uk_PROMET.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_uk_PROMET.AutoEllipsis = True
        Me.lbl_uk_PROMET.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_PROMET.ForeColor = System.Drawing.Color.White
        Me.lbl_uk_PROMET.Location = New System.Drawing.Point(657, 171)
        Me.lbl_uk_PROMET.Name = "lbl_uk_PROMET"
        Me.lbl_uk_PROMET.Size = New System.Drawing.Size(320, 36)
        Me.lbl_uk_PROMET.TabIndex = 21
        Me.lbl_uk_PROMET.Text = "x3.322.456,56"
        Me.lbl_uk_PROMET.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_pnp
        '
        Me.lbl_pnp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pnp.AutoEllipsis = True
        Me.lbl_pnp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pnp.ForeColor = System.Drawing.Color.White
        Me.lbl_pnp.Location = New System.Drawing.Point(876, 153)
        Me.lbl_pnp.Name = "lbl_pnp"
        Me.lbl_pnp.Size = New System.Drawing.Size(98, 16)
        Me.lbl_pnp.TabIndex = 19
        Me.lbl_pnp.Text = "x322.456,56"
        Me.lbl_pnp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_pdv
        '
        Me.lbl_pdv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pdv.AutoEllipsis = True
        Me.lbl_pdv.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pdv.ForeColor = System.Drawing.Color.White
        Me.lbl_pdv.Location = New System.Drawing.Point(876, 136)
        Me.lbl_pdv.Name = "lbl_pdv"
        Me.lbl_pdv.Size = New System.Drawing.Size(98, 16)
        Me.lbl_pdv.TabIndex = 17
        Me.lbl_pdv.Text = "x322.456,56"
        Me.lbl_pdv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_osnovica
        '
        Me.lbl_osnovica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_osnovica.AutoEllipsis = True
        Me.lbl_osnovica.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_osnovica.ForeColor = System.Drawing.Color.White
        Me.lbl_osnovica.Location = New System.Drawing.Point(876, 119)
        Me.lbl_osnovica.Name = "lbl_osnovica"
        Me.lbl_osnovica.Size = New System.Drawing.Size(98, 16)
        Me.lbl_osnovica.TabIndex = 15
        Me.lbl_osnovica.Text = "x322.456,56"
        Me.lbl_osnovica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_9
        '
        Me.lbl_stat_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9.Location = New System.Drawing.Point(246, 171)
        Me.lbl_stat_9.Name = "lbl_stat_9"
        Me.lbl_stat_9.Size = New System.Drawing.Size(408, 37)
        Me.lbl_stat_9.TabIndex = 20
        Me.lbl_stat_9.Text = "x Ukupan promet:"
        Me.lbl_stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(787, 153)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(88, 16)
        Me.lbl_stat_8.TabIndex = 18
        Me.lbl_stat_8.Text = "x PNP:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(787, 136)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(88, 16)
        Me.lbl_stat_7.TabIndex = 16
        Me.lbl_stat_7.Text = "x PDV:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(787, 119)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(88, 16)
        Me.lbl_stat_6.TabIndex = 14
        Me.lbl_stat_6.Text = "x Osnovica:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(481, 154)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(143, 16)
        Me.lbl_stat_3.TabIndex = 12
        Me.lbl_stat_3.Text = "x Zavrsni racun:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_zavrsni_racun
        '
        Me.lbl_zavrsni_racun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_zavrsni_racun.AutoEllipsis = True
        Me.lbl_zavrsni_racun.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_zavrsni_racun.ForeColor = System.Drawing.Color.White
        Me.lbl_zavrsni_racun.Location = New System.Drawing.Point(625, 154)
        Me.lbl_zavrsni_racun.Name = "lbl_zavrsni_racun"
        Me.lbl_zavrsni_racun.Size = New System.Drawing.Size(161, 16)
        Me.lbl_zavrsni_racun.TabIndex = 13
        Me.lbl_zavrsni_racun.Text = "x100000/POSL1/1"
        Me.lbl_zavrsni_racun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(481, 137)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(143, 16)
        Me.lbl_stat_2.TabIndex = 10
        Me.lbl_stat_2.Text = "x Pocetni racun:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_pocetni_racun
        '
        Me.lbl_pocetni_racun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pocetni_racun.AutoEllipsis = True
        Me.lbl_pocetni_racun.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pocetni_racun.ForeColor = System.Drawing.Color.White
        Me.lbl_pocetni_racun.Location = New System.Drawing.Point(625, 137)
        Me.lbl_pocetni_racun.Name = "lbl_pocetni_racun"
        Me.lbl_pocetni_racun.Size = New System.Drawing.Size(161, 16)
        Me.lbl_pocetni_racun.TabIndex = 11
        Me.lbl_pocetni_racun.Text = "x100000/POSL1/1"
        Me.lbl_pocetni_racun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(481, 114)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(143, 22)
        Me.lbl_stat_1.TabIndex = 8
        Me.lbl_stat_1.Text = "x Ukupan broj racuna:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_uk_broj_racuna
        '
        Me.lbl_uk_broj_racuna.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_uk_broj_racuna.AutoEllipsis = True
        Me.lbl_uk_broj_racuna.ForeColor = System.Drawing.Color.White
        Me.lbl_uk_broj_racuna.Location = New System.Drawing.Point(625, 114)
        Me.lbl_uk_broj_racuna.Name = "lbl_uk_broj_racuna"
        Me.lbl_uk_broj_racuna.Size = New System.Drawing.Size(161, 22)
        Me.lbl_uk_broj_racuna.TabIndex = 9
        Me.lbl_uk_broj_racuna.Text = "x 23456"
        Me.lbl_uk_broj_racuna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.btn_prikaz_prometa)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.btn_prikaz_napojnica)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.btn_prikaz_prometa_i_napojnica)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.btn_graf_type)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_down)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_up)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(982, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 5
        '
        'btn_prikaz_prometa
        '
        Me.btn_prikaz_prometa.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_prikaz_prometa.Appearance = Appearance1
        Me.btn_prikaz_prometa.Location = New System.Drawing.Point(387, 3)
        Me.btn_prikaz_prometa.Name = "btn_prikaz_prometa"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_prikaz_prometa.PressedAppearance = Appearance2
        Me.btn_prikaz_prometa.Size = New System.Drawing.Size(107, 72)
        Me.btn_prikaz_prometa.TabIndex = 3
        Me.btn_prikaz_prometa.Text = "x Prikaz izvjestaja prometa"
        Me.btn_prikaz_prometa.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_prikaz_napojnica
        '
        Me.btn_prikaz_napojnica.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_prikaz_napojnica.Appearance = Appearance3
        Me.btn_prikaz_napojnica.Location = New System.Drawing.Point(500, 3)
        Me.btn_prikaz_napojnica.Name = "btn_prikaz_napojnica"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_prikaz_napojnica.PressedAppearance = Appearance4
        Me.btn_prikaz_napojnica.Size = New System.Drawing.Size(107, 72)
        Me.btn_prikaz_napojnica.TabIndex = 4
        Me.btn_prikaz_napojnica.Text = "x Prikaz izvjestaja napojnica"
        Me.btn_prikaz_napojnica.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_prikaz_prometa_i_napojnica
        '
        Me.btn_prikaz_prometa_i_napojnica.AcceptsFocus = False
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_prikaz_prometa_i_napojnica.Appearance = Appearance5
        Me.btn_prikaz_prometa_i_napojnica.Location = New System.Drawing.Point(613, 3)
        Me.btn_prikaz_prometa_i_napojnica.Name = "btn_prikaz_prometa_i_napojnica"
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_prikaz_prometa_i_napojnica.PressedAppearance = Appearance6
        Me.btn_prikaz_prometa_i_napojnica.Size = New System.Drawing.Size(107, 72)
        Me.btn_prikaz_prometa_i_napojnica.TabIndex = 5
        Me.btn_prikaz_prometa_i_napojnica.Text = "x Prikaz izvjestaja prometa i napojnica"
        Me.btn_prikaz_prometa_i_napojnica.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'btn_graf_type
        '
        Me.btn_graf_type.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_graf_type.Appearance = Appearance7
        Me.btn_graf_type.Location = New System.Drawing.Point(33, 3)
        Me.btn_graf_type.Name = "btn_graf_type"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_graf_type.PressedAppearance = Appearance8
        Me.btn_graf_type.Size = New System.Drawing.Size(119, 72)
        Me.btn_graf_type.TabIndex = 0
        Me.btn_graf_type.Text = "x Tip grafa"
        Me.btn_graf_type.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.Image = CType(resources.GetObject("Appearance18.Image"), Object)
        Appearance9.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance9.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance9
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(168, 3)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance10
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(97, 72)
        Me.UltraButton_down.TabIndex = 1
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.Image = CType(resources.GetObject("Appearance20.Image"), Object)
        Appearance11.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance11.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance11
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(271, 3)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance12
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(102, 72)
        Me.UltraButton_up.TabIndex = 2
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.FontData.BoldAsString = "True"
        Appearance13.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance13
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(841, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance14
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(138, 72)
        Me.UltraButton_Cancel.TabIndex = 7
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance15
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(726, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance16
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(107, 72)
        Me.UltraButton_Tisak.TabIndex = 6
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 693)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_2.TabIndex = 3
        Me.lab_F_options_2.Text = "x F7 - Tisak    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_period
        '
        Me.lbl_period.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_period.Location = New System.Drawing.Point(14, 43)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(971, 28)
        Me.lbl_period.TabIndex = 1
        Me.lbl_period.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(14, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(971, 40)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x DNEVNI PROMETI PO DANIMA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtxt_detaljno
        '
        Me.rtxt_detaljno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt_detaljno.BackColor = System.Drawing.Color.Black
        Me.rtxt_detaljno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxt_detaljno.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt_detaljno.ForeColor = System.Drawing.Color.PowderBlue
        Me.rtxt_detaljno.Location = New System.Drawing.Point(551, 45)
        Me.rtxt_detaljno.Name = "rtxt_detaljno"
        Me.rtxt_detaljno.ReadOnly = True
        Me.rtxt_detaljno.Size = New System.Drawing.Size(426, 66)
        Me.rtxt_detaljno.TabIndex = 3
        Me.rtxt_detaljno.Text = ""
        Me.rtxt_detaljno.WordWrap = False
        '
        'panel_container
        '
        Me.panel_container.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_container.Controls.Add(Me.panel_promet_i_napojnice)
        Me.panel_container.Controls.Add(Me.panel_napojnice)
        Me.panel_container.Controls.Add(Me.panel_promet)
        Me.panel_container.Location = New System.Drawing.Point(0, 74)
        Me.panel_container.Name = "panel_container"
        Me.panel_container.Size = New System.Drawing.Size(996, 557)
        Me.panel_container.TabIndex = 2
        '
        'panel_promet_i_napojnice
        '
        Me.panel_promet_i_napojnice.Controls.Add(Me.lbl_stanje_gotovine_zbirno)
        Me.panel_promet_i_napojnice.Controls.Add(Me.lbl_uk_PROMET_I_NAPOJNICE)
        Me.panel_promet_i_napojnice.Controls.Add(Me.lbl_stat_13)
        Me.panel_promet_i_napojnice.Controls.Add(Me.lbl_stat_11)
        Me.panel_promet_i_napojnice.Controls.Add(Me.lbl_dnevni_polog_zbirno)
        Me.panel_promet_i_napojnice.Controls.Add(Me.lbl_stat_12)
        Me.panel_promet_i_napojnice.Controls.Add(Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA)
        Me.panel_promet_i_napojnice.Controls.Add(Me.rtxt_napojnice_promet_osnovno)
        Me.panel_promet_i_napojnice.Controls.Add(Me.rtxt_napojnice_promet_detaljno)
        Me.panel_promet_i_napojnice.Controls.Add(Me.Panel_Graph_promet_i_napojnice)
        Me.panel_promet_i_napojnice.Location = New System.Drawing.Point(12, 371)
        Me.panel_promet_i_napojnice.Name = "panel_promet_i_napojnice"
        Me.panel_promet_i_napojnice.Size = New System.Drawing.Size(980, 174)
        Me.panel_promet_i_napojnice.TabIndex = 2
        '
        'lbl_uk_PROMET_I_NAPOJNICE
        '
        Me.lbl_uk_PROMET_I_NAPOJNICE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_uk_PROMET_I_NAPOJNICE.AutoEllipsis = True
        Me.lbl_uk_PROMET_I_NAPOJNICE.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_PROMET_I_NAPOJNICE.ForeColor = System.Drawing.Color.White
        Me.lbl_uk_PROMET_I_NAPOJNICE.Location = New System.Drawing.Point(629, 133)
        Me.lbl_uk_PROMET_I_NAPOJNICE.Name = "lbl_uk_PROMET_I_NAPOJNICE"
        Me.lbl_uk_PROMET_I_NAPOJNICE.Size = New System.Drawing.Size(348, 36)
        Me.lbl_uk_PROMET_I_NAPOJNICE.TabIndex = 5
        Me.lbl_uk_PROMET_I_NAPOJNICE.Text = "x3.322.456,56"
        Me.lbl_uk_PROMET_I_NAPOJNICE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_11
        '
        Me.lbl_stat_11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_11.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_11.Location = New System.Drawing.Point(630, 106)
        Me.lbl_stat_11.Name = "lbl_stat_11"
        Me.lbl_stat_11.Size = New System.Drawing.Size(344, 26)
        Me.lbl_stat_11.TabIndex = 4
        Me.lbl_stat_11.Text = "x Ukupno promet i napojnice:"
        Me.lbl_stat_11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA
        '
        Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA.Location = New System.Drawing.Point(120, 2)
        Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA.Name = "lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA"
        Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA.Size = New System.Drawing.Size(857, 40)
        Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA.TabIndex = 1
        Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA.Text = "x IZVJESTAJ PROMETA I NAPOJNICA ZBIRNO"
        Me.lbl_main_IZVJESTAJ_PROMETA_I_NAPOJNICA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtxt_napojnice_promet_osnovno
        '
        Me.rtxt_napojnice_promet_osnovno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt_napojnice_promet_osnovno.BackColor = System.Drawing.Color.Black
        Me.rtxt_napojnice_promet_osnovno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxt_napojnice_promet_osnovno.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt_napojnice_promet_osnovno.ForeColor = System.Drawing.Color.PowderBlue
        Me.rtxt_napojnice_promet_osnovno.Location = New System.Drawing.Point(120, 45)
        Me.rtxt_napojnice_promet_osnovno.Name = "rtxt_napojnice_promet_osnovno"
        Me.rtxt_napojnice_promet_osnovno.ReadOnly = True
        Me.rtxt_napojnice_promet_osnovno.Size = New System.Drawing.Size(426, 56)
        Me.rtxt_napojnice_promet_osnovno.TabIndex = 2
        Me.rtxt_napojnice_promet_osnovno.Text = "Ivka Primjerić    4.345.546,45"
        Me.rtxt_napojnice_promet_osnovno.WordWrap = False
        '
        'rtxt_napojnice_promet_detaljno
        '
        Me.rtxt_napojnice_promet_detaljno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt_napojnice_promet_detaljno.BackColor = System.Drawing.Color.Black
        Me.rtxt_napojnice_promet_detaljno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxt_napojnice_promet_detaljno.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt_napojnice_promet_detaljno.ForeColor = System.Drawing.Color.PowderBlue
        Me.rtxt_napojnice_promet_detaljno.Location = New System.Drawing.Point(551, 45)
        Me.rtxt_napojnice_promet_detaljno.Name = "rtxt_napojnice_promet_detaljno"
        Me.rtxt_napojnice_promet_detaljno.ReadOnly = True
        Me.rtxt_napojnice_promet_detaljno.Size = New System.Drawing.Size(426, 56)
        Me.rtxt_napojnice_promet_detaljno.TabIndex = 3
        Me.rtxt_napojnice_promet_detaljno.Text = ""
        Me.rtxt_napojnice_promet_detaljno.WordWrap = False
        '
        'Panel_Graph_promet_i_napojnice
        '
        Me.Panel_Graph_promet_i_napojnice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Graph_promet_i_napojnice.Controls.Add(Me.ultraChart_promet_i_napojnice_po_konobarima)
        Me.Panel_Graph_promet_i_napojnice.Controls.Add(Me.ultraChart_promet_i_napojnice_po_placanjima)
        Me.Panel_Graph_promet_i_napojnice.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Graph_promet_i_napojnice.Name = "Panel_Graph_promet_i_napojnice"
        Me.Panel_Graph_promet_i_napojnice.Size = New System.Drawing.Size(114, 171)
        Me.Panel_Graph_promet_i_napojnice.TabIndex = 0
        '
        'ultraChart_promet_i_napojnice_po_konobarima
        '
        Me.ultraChart_promet_i_napojnice_po_konobarima.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.HorizontalAreaChart
        Me.ultraChart_promet_i_napojnice_po_konobarima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.PE = PaintElement3
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Extent = 60
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.Labels.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.X2.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Extent = 20
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.Labels.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Y2.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.Labels.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.Axis.Z2.Visible = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_promet_i_napojnice_po_konobarima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_promet_i_napojnice_po_konobarima.Border.CornerRadius = 5
        Me.ultraChart_promet_i_napojnice_po_konobarima.Border.Thickness = 0
        Me.ultraChart_promet_i_napojnice_po_konobarima.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_promet_i_napojnice_po_konobarima.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_promet_i_napojnice_po_konobarima.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_promet_i_napojnice_po_konobarima.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ultraChart_promet_i_napojnice_po_konobarima.Enabled = False
        Me.ultraChart_promet_i_napojnice_po_konobarima.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_promet_i_napojnice_po_konobarima.Location = New System.Drawing.Point(4, 62)
        Me.ultraChart_promet_i_napojnice_po_konobarima.Name = "ultraChart_promet_i_napojnice_po_konobarima"
        Me.ultraChart_promet_i_napojnice_po_konobarima.Size = New System.Drawing.Size(108, 100)
        Me.ultraChart_promet_i_napojnice_po_konobarima.TabIndex = 48
        Me.ultraChart_promet_i_napojnice_po_konobarima.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'ultraChart_promet_i_napojnice_po_placanjima
        '
        Me.ultraChart_promet_i_napojnice_po_placanjima.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.HorizontalAreaChart
        Me.ultraChart_promet_i_napojnice_po_placanjima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.PE = PaintElement4
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Extent = 60
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.Labels.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.X2.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Extent = 20
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.Labels.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Y2.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.Labels.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.Axis.Z2.Visible = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_promet_i_napojnice_po_placanjima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_promet_i_napojnice_po_placanjima.Border.CornerRadius = 5
        Me.ultraChart_promet_i_napojnice_po_placanjima.Border.Thickness = 0
        Me.ultraChart_promet_i_napojnice_po_placanjima.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_promet_i_napojnice_po_placanjima.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_promet_i_napojnice_po_placanjima.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_promet_i_napojnice_po_placanjima.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ultraChart_promet_i_napojnice_po_placanjima.Enabled = False
        Me.ultraChart_promet_i_napojnice_po_placanjima.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_promet_i_napojnice_po_placanjima.Location = New System.Drawing.Point(4, 2)
        Me.ultraChart_promet_i_napojnice_po_placanjima.Name = "ultraChart_promet_i_napojnice_po_placanjima"
        Me.ultraChart_promet_i_napojnice_po_placanjima.Size = New System.Drawing.Size(107, 111)
        Me.ultraChart_promet_i_napojnice_po_placanjima.TabIndex = 47
        Me.ultraChart_promet_i_napojnice_po_placanjima.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'panel_napojnice
        '
        Me.panel_napojnice.Controls.Add(Me.lbl_uk_NAPOJNICE)
        Me.panel_napojnice.Controls.Add(Me.rtxt_napojnice_osnovno)
        Me.panel_napojnice.Controls.Add(Me.Panel_Graph_napojnice)
        Me.panel_napojnice.Controls.Add(Me.lbl_stat_10)
        Me.panel_napojnice.Controls.Add(Me.rtxt_napojnice_detaljno)
        Me.panel_napojnice.Controls.Add(Me.lbl_main_IZVJESTAJ_NAPOJNICA)
        Me.panel_napojnice.Location = New System.Drawing.Point(12, 223)
        Me.panel_napojnice.Name = "panel_napojnice"
        Me.panel_napojnice.Size = New System.Drawing.Size(980, 140)
        Me.panel_napojnice.TabIndex = 1
        '
        'lbl_uk_NAPOJNICE
        '
        Me.lbl_uk_NAPOJNICE.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_uk_NAPOJNICE.AutoEllipsis = True
        Me.lbl_uk_NAPOJNICE.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_uk_NAPOJNICE.ForeColor = System.Drawing.Color.White
        Me.lbl_uk_NAPOJNICE.Location = New System.Drawing.Point(657, 101)
        Me.lbl_uk_NAPOJNICE.Name = "lbl_uk_NAPOJNICE"
        Me.lbl_uk_NAPOJNICE.Size = New System.Drawing.Size(320, 36)
        Me.lbl_uk_NAPOJNICE.TabIndex = 5
        Me.lbl_uk_NAPOJNICE.Text = "x3.322.456,56"
        Me.lbl_uk_NAPOJNICE.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rtxt_napojnice_osnovno
        '
        Me.rtxt_napojnice_osnovno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt_napojnice_osnovno.BackColor = System.Drawing.Color.Black
        Me.rtxt_napojnice_osnovno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxt_napojnice_osnovno.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt_napojnice_osnovno.ForeColor = System.Drawing.Color.PowderBlue
        Me.rtxt_napojnice_osnovno.Location = New System.Drawing.Point(120, 45)
        Me.rtxt_napojnice_osnovno.Name = "rtxt_napojnice_osnovno"
        Me.rtxt_napojnice_osnovno.ReadOnly = True
        Me.rtxt_napojnice_osnovno.Size = New System.Drawing.Size(426, 52)
        Me.rtxt_napojnice_osnovno.TabIndex = 2
        Me.rtxt_napojnice_osnovno.Text = "Ivka Primjerić    4.345.546,45"
        Me.rtxt_napojnice_osnovno.WordWrap = False
        '
        'Panel_Graph_napojnice
        '
        Me.Panel_Graph_napojnice.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Graph_napojnice.Controls.Add(Me.ultraChart_napojnice_po_konobarima)
        Me.Panel_Graph_napojnice.Controls.Add(Me.ultraChart_napojnice_po_placanjima)
        Me.Panel_Graph_napojnice.Location = New System.Drawing.Point(0, 0)
        Me.Panel_Graph_napojnice.Name = "Panel_Graph_napojnice"
        Me.Panel_Graph_napojnice.Size = New System.Drawing.Size(114, 137)
        Me.Panel_Graph_napojnice.TabIndex = 0
        '
        'ultraChart_napojnice_po_konobarima
        '
        Me.ultraChart_napojnice_po_konobarima.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.HorizontalAreaChart
        Me.ultraChart_napojnice_po_konobarima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ultraChart_napojnice_po_konobarima.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_napojnice_po_konobarima.Axis.PE = PaintElement5
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Extent = 60
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_konobarima.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_konobarima.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_konobarima.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.X.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.Labels.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.X2.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Extent = 20
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart_napojnice_po_konobarima.Axis.Y.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.Labels.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.Y2.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.Z.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.Labels.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_konobarima.Axis.Z2.Visible = False
        Me.ultraChart_napojnice_po_konobarima.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_napojnice_po_konobarima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_napojnice_po_konobarima.Border.CornerRadius = 5
        Me.ultraChart_napojnice_po_konobarima.Border.Thickness = 0
        Me.ultraChart_napojnice_po_konobarima.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_napojnice_po_konobarima.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_napojnice_po_konobarima.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_napojnice_po_konobarima.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ultraChart_napojnice_po_konobarima.Enabled = False
        Me.ultraChart_napojnice_po_konobarima.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_napojnice_po_konobarima.Location = New System.Drawing.Point(4, 62)
        Me.ultraChart_napojnice_po_konobarima.Name = "ultraChart_napojnice_po_konobarima"
        Me.ultraChart_napojnice_po_konobarima.Size = New System.Drawing.Size(108, 66)
        Me.ultraChart_napojnice_po_konobarima.TabIndex = 48
        Me.ultraChart_napojnice_po_konobarima.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'ultraChart_napojnice_po_placanjima
        '
        Me.ultraChart_napojnice_po_placanjima.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.HorizontalAreaChart
        Me.ultraChart_napojnice_po_placanjima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ultraChart_napojnice_po_placanjima.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement6.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement6.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_napojnice_po_placanjima.Axis.PE = PaintElement6
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Extent = 60
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_placanjima.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_placanjima.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_placanjima.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.X.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.Labels.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.X2.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Extent = 20
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart_napojnice_po_placanjima.Axis.Y.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.Labels.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.Y2.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.Z.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.Labels.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_napojnice_po_placanjima.Axis.Z2.Visible = False
        Me.ultraChart_napojnice_po_placanjima.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_napojnice_po_placanjima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_napojnice_po_placanjima.Border.CornerRadius = 5
        Me.ultraChart_napojnice_po_placanjima.Border.Thickness = 0
        Me.ultraChart_napojnice_po_placanjima.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_napojnice_po_placanjima.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_napojnice_po_placanjima.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_napojnice_po_placanjima.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ultraChart_napojnice_po_placanjima.Enabled = False
        Me.ultraChart_napojnice_po_placanjima.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_napojnice_po_placanjima.Location = New System.Drawing.Point(4, 2)
        Me.ultraChart_napojnice_po_placanjima.Name = "ultraChart_napojnice_po_placanjima"
        Me.ultraChart_napojnice_po_placanjima.Size = New System.Drawing.Size(107, 77)
        Me.ultraChart_napojnice_po_placanjima.TabIndex = 47
        Me.ultraChart_napojnice_po_placanjima.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'lbl_stat_10
        '
        Me.lbl_stat_10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_10.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_10.Location = New System.Drawing.Point(242, 101)
        Me.lbl_stat_10.Name = "lbl_stat_10"
        Me.lbl_stat_10.Size = New System.Drawing.Size(412, 36)
        Me.lbl_stat_10.TabIndex = 4
        Me.lbl_stat_10.Text = "x Ukupno napojnice:"
        Me.lbl_stat_10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rtxt_napojnice_detaljno
        '
        Me.rtxt_napojnice_detaljno.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt_napojnice_detaljno.BackColor = System.Drawing.Color.Black
        Me.rtxt_napojnice_detaljno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxt_napojnice_detaljno.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt_napojnice_detaljno.ForeColor = System.Drawing.Color.PowderBlue
        Me.rtxt_napojnice_detaljno.Location = New System.Drawing.Point(551, 45)
        Me.rtxt_napojnice_detaljno.Name = "rtxt_napojnice_detaljno"
        Me.rtxt_napojnice_detaljno.ReadOnly = True
        Me.rtxt_napojnice_detaljno.Size = New System.Drawing.Size(426, 52)
        Me.rtxt_napojnice_detaljno.TabIndex = 3
        Me.rtxt_napojnice_detaljno.Text = ""
        Me.rtxt_napojnice_detaljno.WordWrap = False
        '
        'lbl_main_IZVJESTAJ_NAPOJNICA
        '
        Me.lbl_main_IZVJESTAJ_NAPOJNICA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main_IZVJESTAJ_NAPOJNICA.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main_IZVJESTAJ_NAPOJNICA.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main_IZVJESTAJ_NAPOJNICA.Location = New System.Drawing.Point(120, 2)
        Me.lbl_main_IZVJESTAJ_NAPOJNICA.Name = "lbl_main_IZVJESTAJ_NAPOJNICA"
        Me.lbl_main_IZVJESTAJ_NAPOJNICA.Size = New System.Drawing.Size(857, 40)
        Me.lbl_main_IZVJESTAJ_NAPOJNICA.TabIndex = 1
        Me.lbl_main_IZVJESTAJ_NAPOJNICA.Text = "x IZVJESTAJ NAPOJNICA"
        Me.lbl_main_IZVJESTAJ_NAPOJNICA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panel_promet
        '
        Me.panel_promet.Controls.Add(Me.lbl_main_IZVJESTAJ_PROMETA)
        Me.panel_promet.Controls.Add(Me.lbl_stat_3)
        Me.panel_promet.Controls.Add(Me.lbl_stanje_gotovine)
        Me.panel_promet.Controls.Add(Me.rtxt_osnovno)
        Me.panel_promet.Controls.Add(Me.rtxt_detaljno)
        Me.panel_promet.Controls.Add(Me.lbl_zavrsni_racun)
        Me.panel_promet.Controls.Add(Me.lbl_stat_5)
        Me.panel_promet.Controls.Add(Me.Panel_Graph_promet)
        Me.panel_promet.Controls.Add(Me.lbl_dnevni_polog)
        Me.panel_promet.Controls.Add(Me.lbl_stat_2)
        Me.panel_promet.Controls.Add(Me.lbl_stat_6)
        Me.panel_promet.Controls.Add(Me.lbl_stat_1)
        Me.panel_promet.Controls.Add(Me.lbl_uk_broj_racuna)
        Me.panel_promet.Controls.Add(Me.lbl_stat_4)
        Me.panel_promet.Controls.Add(Me.lbl_pocetni_racun)
        Me.panel_promet.Controls.Add(Me.lbl_uk_PROMET)
        Me.panel_promet.Controls.Add(Me.lbl_stat_7)
        Me.panel_promet.Controls.Add(Me.lbl_pnp)
        Me.panel_promet.Controls.Add(Me.lbl_stat_9)
        Me.panel_promet.Controls.Add(Me.lbl_stat_8)
        Me.panel_promet.Controls.Add(Me.lbl_pdv)
        Me.panel_promet.Controls.Add(Me.lbl_osnovica)
        Me.panel_promet.Location = New System.Drawing.Point(12, 0)
        Me.panel_promet.Name = "panel_promet"
        Me.panel_promet.Size = New System.Drawing.Size(980, 210)
        Me.panel_promet.TabIndex = 0
        '
        'lbl_main_IZVJESTAJ_PROMETA
        '
        Me.lbl_main_IZVJESTAJ_PROMETA.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main_IZVJESTAJ_PROMETA.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main_IZVJESTAJ_PROMETA.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main_IZVJESTAJ_PROMETA.Location = New System.Drawing.Point(120, 2)
        Me.lbl_main_IZVJESTAJ_PROMETA.Name = "lbl_main_IZVJESTAJ_PROMETA"
        Me.lbl_main_IZVJESTAJ_PROMETA.Size = New System.Drawing.Size(857, 40)
        Me.lbl_main_IZVJESTAJ_PROMETA.TabIndex = 1
        Me.lbl_main_IZVJESTAJ_PROMETA.Text = "x IZVJESTAJ PROMETA"
        Me.lbl_main_IZVJESTAJ_PROMETA.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_1
        '
        Me.lab_F_options_1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_1.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 667)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options_1.TabIndex = 4
        Me.lab_F_options_1.Text = "x F7 - Tisak    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_stanje_gotovine_zbirno
        '
        Me.lbl_stanje_gotovine_zbirno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stanje_gotovine_zbirno.AutoEllipsis = True
        Me.lbl_stanje_gotovine_zbirno.ForeColor = System.Drawing.Color.White
        Me.lbl_stanje_gotovine_zbirno.Location = New System.Drawing.Point(319, 134)
        Me.lbl_stanje_gotovine_zbirno.Name = "lbl_stanje_gotovine_zbirno"
        Me.lbl_stanje_gotovine_zbirno.Size = New System.Drawing.Size(161, 36)
        Me.lbl_stanje_gotovine_zbirno.TabIndex = 25
        Me.lbl_stanje_gotovine_zbirno.Text = "x3.322.456,56"
        Me.lbl_stanje_gotovine_zbirno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_13
        '
        Me.lbl_stat_13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_13.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_13.Location = New System.Drawing.Point(133, 134)
        Me.lbl_stat_13.Name = "lbl_stat_13"
        Me.lbl_stat_13.Size = New System.Drawing.Size(184, 36)
        Me.lbl_stat_13.TabIndex = 24
        Me.lbl_stat_13.Text = "x Stanje gotovine u blagajni za promet i napojnice zbirno:"
        Me.lbl_stat_13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_dnevni_polog_zbirno
        '
        Me.lbl_dnevni_polog_zbirno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_dnevni_polog_zbirno.AutoEllipsis = True
        Me.lbl_dnevni_polog_zbirno.ForeColor = System.Drawing.Color.White
        Me.lbl_dnevni_polog_zbirno.Location = New System.Drawing.Point(246, 109)
        Me.lbl_dnevni_polog_zbirno.Name = "lbl_dnevni_polog_zbirno"
        Me.lbl_dnevni_polog_zbirno.Size = New System.Drawing.Size(234, 24)
        Me.lbl_dnevni_polog_zbirno.TabIndex = 23
        Me.lbl_dnevni_polog_zbirno.Text = "x322.456,56"
        Me.lbl_dnevni_polog_zbirno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_12
        '
        Me.lbl_stat_12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_12.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_12.Location = New System.Drawing.Point(134, 109)
        Me.lbl_stat_12.Name = "lbl_stat_12"
        Me.lbl_stat_12.Size = New System.Drawing.Size(111, 24)
        Me.lbl_stat_12.TabIndex = 22
        Me.lbl_stat_12.Text = "x Dnevni polog:"
        Me.lbl_stat_12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'frm_Izvj_Fin_PROMET_I_NAPOJNICE
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.panel_container)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.lbl_main)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Fin_PROMET_I_NAPOJNICE"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Fin_PROMET_I_NAPOJNICE"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Graph_promet.ResumeLayout(False)
        CType(Me.ultraChart_promet_po_konobarima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraChart_promet_po_placanjima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.panel_container.ResumeLayout(False)
        Me.panel_promet_i_napojnice.ResumeLayout(False)
        Me.Panel_Graph_promet_i_napojnice.ResumeLayout(False)
        CType(Me.ultraChart_promet_i_napojnice_po_konobarima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraChart_promet_i_napojnice_po_placanjima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_napojnice.ResumeLayout(False)
        Me.Panel_Graph_napojnice.ResumeLayout(False)
        CType(Me.ultraChart_napojnice_po_konobarima, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraChart_napojnice_po_placanjima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panel_promet.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
