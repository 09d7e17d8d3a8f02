<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Izvj_Fin_KASE_PLACANJA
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
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Fin_KASE_PLACANJA))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.rtxt_osnovno = New System.Windows.Forms.RichTextBox()
        Me.Panel_Graph = New System.Windows.Forms.Panel()
        Me.ultraChart_po_kasama = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.ultraChart_po_placanjima = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.lbl_stanje_gotovine = New System.Windows.Forms.Label()
        Me.lbl_stat_5 = New System.Windows.Forms.Label()
        Me.lbl_dnevni_polog = New System.Windows.Forms.Label()
        Me.lbl_stat_4 = New System.Windows.Forms.Label()
        Me.lbl_ukupno = New System.Windows.Forms.Label()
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
        Me.btn_graf_type = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.lbl_period = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.rtxt_detaljno = New System.Windows.Forms.RichTextBox()
        Me.Panel_Graph.SuspendLayout()
        CType(Me.ultraChart_po_kasama, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraChart_po_placanjima, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'rtxt_osnovno
        '
        Me.rtxt_osnovno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt_osnovno.BackColor = System.Drawing.Color.Black
        Me.rtxt_osnovno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxt_osnovno.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt_osnovno.ForeColor = System.Drawing.Color.PowderBlue
        Me.rtxt_osnovno.Location = New System.Drawing.Point(292, 77)
        Me.rtxt_osnovno.Name = "rtxt_osnovno"
        Me.rtxt_osnovno.ReadOnly = True
        Me.rtxt_osnovno.Size = New System.Drawing.Size(350, 449)
        Me.rtxt_osnovno.TabIndex = 28
        Me.rtxt_osnovno.Text = "Petra Primjerak    4.345.546,45"
        Me.rtxt_osnovno.WordWrap = False
        '
        'Panel_Graph
        '
        Me.Panel_Graph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Graph.Controls.Add(Me.ultraChart_po_kasama)
        Me.Panel_Graph.Controls.Add(Me.ultraChart_po_placanjima)
        Me.Panel_Graph.Location = New System.Drawing.Point(0, 75)
        Me.Panel_Graph.Name = "Panel_Graph"
        Me.Panel_Graph.Size = New System.Drawing.Size(289, 556)
        Me.Panel_Graph.TabIndex = 27
        '
        'ultraChart_po_kasama
        '
        Me.ultraChart_po_kasama.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ultraChart_po_kasama.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ultraChart_po_kasama.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_po_kasama.Axis.PE = PaintElement1
        Me.ultraChart_po_kasama.Axis.X.Extent = 60
        Me.ultraChart_po_kasama.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_po_kasama.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_po_kasama.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_po_kasama.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_po_kasama.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_po_kasama.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_po_kasama.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_kasama.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_po_kasama.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_kasama.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_po_kasama.Axis.X.Visible = False
        Me.ultraChart_po_kasama.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_po_kasama.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_po_kasama.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.X2.Labels.Visible = False
        Me.ultraChart_po_kasama.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_kasama.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_po_kasama.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_kasama.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_po_kasama.Axis.X2.Visible = False
        Me.ultraChart_po_kasama.Axis.Y.Extent = 20
        Me.ultraChart_po_kasama.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_po_kasama.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_po_kasama.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_po_kasama.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_po_kasama.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_kasama.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_po_kasama.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_kasama.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_po_kasama.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_po_kasama.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.LeftOutside
        Me.ultraChart_po_kasama.Axis.Y.Visible = False
        Me.ultraChart_po_kasama.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_po_kasama.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_po_kasama.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.Y2.Labels.Visible = False
        Me.ultraChart_po_kasama.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_kasama.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_po_kasama.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_kasama.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_po_kasama.Axis.Y2.Visible = False
        Me.ultraChart_po_kasama.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_po_kasama.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_kasama.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_po_kasama.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_kasama.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_po_kasama.Axis.Z.Visible = False
        Me.ultraChart_po_kasama.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_po_kasama.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_kasama.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_kasama.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_kasama.Axis.Z2.Labels.Visible = False
        Me.ultraChart_po_kasama.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_kasama.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_po_kasama.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_kasama.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_kasama.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_kasama.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_po_kasama.Axis.Z2.Visible = False
        Me.ultraChart_po_kasama.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_po_kasama.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_po_kasama.Border.CornerRadius = 5
        Me.ultraChart_po_kasama.Border.Thickness = 0
        Me.ultraChart_po_kasama.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_po_kasama.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_po_kasama.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_po_kasama.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.DarkLightCustom
        Me.ultraChart_po_kasama.Enabled = False
        Me.ultraChart_po_kasama.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_po_kasama.Location = New System.Drawing.Point(3, 286)
        Me.ultraChart_po_kasama.Name = "ultraChart_po_kasama"
        Me.ultraChart_po_kasama.Size = New System.Drawing.Size(283, 267)
        Me.ultraChart_po_kasama.TabIndex = 48
        Me.ultraChart_po_kasama.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'ultraChart_po_placanjima
        '
        Me.ultraChart_po_placanjima.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ultraChart_po_placanjima.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ultraChart_po_placanjima.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_po_placanjima.Axis.PE = PaintElement2
        Me.ultraChart_po_placanjima.Axis.X.Extent = 60
        Me.ultraChart_po_placanjima.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_po_placanjima.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_po_placanjima.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_po_placanjima.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_po_placanjima.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_po_placanjima.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_po_placanjima.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_placanjima.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_po_placanjima.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_placanjima.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_po_placanjima.Axis.X.Visible = False
        Me.ultraChart_po_placanjima.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_po_placanjima.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_po_placanjima.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.X2.Labels.Visible = False
        Me.ultraChart_po_placanjima.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_placanjima.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_po_placanjima.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_placanjima.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_po_placanjima.Axis.X2.Visible = False
        Me.ultraChart_po_placanjima.Axis.Y.Extent = 20
        Me.ultraChart_po_placanjima.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_po_placanjima.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_po_placanjima.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_po_placanjima.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_po_placanjima.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_placanjima.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_po_placanjima.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_placanjima.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_po_placanjima.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_po_placanjima.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.LeftOutside
        Me.ultraChart_po_placanjima.Axis.Y.Visible = False
        Me.ultraChart_po_placanjima.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_po_placanjima.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_po_placanjima.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.Y2.Labels.Visible = False
        Me.ultraChart_po_placanjima.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_placanjima.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_po_placanjima.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_placanjima.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_po_placanjima.Axis.Y2.Visible = False
        Me.ultraChart_po_placanjima.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_po_placanjima.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_placanjima.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_po_placanjima.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_placanjima.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_po_placanjima.Axis.Z.Visible = False
        Me.ultraChart_po_placanjima.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_po_placanjima.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_po_placanjima.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ultraChart_po_placanjima.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_po_placanjima.Axis.Z2.Labels.Visible = False
        Me.ultraChart_po_placanjima.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_po_placanjima.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_po_placanjima.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_po_placanjima.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_po_placanjima.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_po_placanjima.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_po_placanjima.Axis.Z2.Visible = False
        Me.ultraChart_po_placanjima.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_po_placanjima.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_po_placanjima.Border.CornerRadius = 5
        Me.ultraChart_po_placanjima.Border.Thickness = 0
        Me.ultraChart_po_placanjima.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_po_placanjima.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_po_placanjima.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_po_placanjima.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.DarkLightCustom
        Me.ultraChart_po_placanjima.Enabled = False
        Me.ultraChart_po_placanjima.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_po_placanjima.Location = New System.Drawing.Point(4, 2)
        Me.ultraChart_po_placanjima.Name = "ultraChart_po_placanjima"
        Me.ultraChart_po_placanjima.Size = New System.Drawing.Size(282, 262)
        Me.ultraChart_po_placanjima.TabIndex = 47
        Me.ultraChart_po_placanjima.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'lbl_stanje_gotovine
        '
        Me.lbl_stanje_gotovine.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stanje_gotovine.AutoEllipsis = True
        Me.lbl_stanje_gotovine.ForeColor = System.Drawing.Color.White
        Me.lbl_stanje_gotovine.Location = New System.Drawing.Point(487, 611)
        Me.lbl_stanje_gotovine.Name = "lbl_stanje_gotovine"
        Me.lbl_stanje_gotovine.Size = New System.Drawing.Size(161, 24)
        Me.lbl_stanje_gotovine.TabIndex = 39
        Me.lbl_stanje_gotovine.Text = "x3.322.456,56"
        Me.lbl_stanje_gotovine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_5
        '
        Me.lbl_stat_5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_5.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_5.Location = New System.Drawing.Point(302, 611)
        Me.lbl_stat_5.Name = "lbl_stat_5"
        Me.lbl_stat_5.Size = New System.Drawing.Size(184, 24)
        Me.lbl_stat_5.TabIndex = 38
        Me.lbl_stat_5.Text = "x Stanje gotovine u blagajni:"
        Me.lbl_stat_5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_dnevni_polog
        '
        Me.lbl_dnevni_polog.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_dnevni_polog.AutoEllipsis = True
        Me.lbl_dnevni_polog.ForeColor = System.Drawing.Color.White
        Me.lbl_dnevni_polog.Location = New System.Drawing.Point(487, 586)
        Me.lbl_dnevni_polog.Name = "lbl_dnevni_polog"
        Me.lbl_dnevni_polog.Size = New System.Drawing.Size(161, 24)
        Me.lbl_dnevni_polog.TabIndex = 37
        Me.lbl_dnevni_polog.Text = "x322.456,56"
        Me.lbl_dnevni_polog.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_4
        '
        Me.lbl_stat_4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_4.Location = New System.Drawing.Point(302, 586)
        Me.lbl_stat_4.Name = "lbl_stat_4"
        Me.lbl_stat_4.Size = New System.Drawing.Size(184, 24)
        Me.lbl_stat_4.TabIndex = 36
        Me.lbl_stat_4.Text = "x Dnevni polog:"
        Me.lbl_stat_4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_ukupno
        '
        Me.lbl_ukupno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_ukupno.AutoEllipsis = True
        Me.lbl_ukupno.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupno.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupno.Location = New System.Drawing.Point(666, 598)
        Me.lbl_ukupno.Name = "lbl_ukupno"
        Me.lbl_ukupno.Size = New System.Drawing.Size(320, 36)
        Me.lbl_ukupno.TabIndex = 47
        Me.lbl_ukupno.Text = "x3.322.456,56"
        Me.lbl_ukupno.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_pnp
        '
        Me.lbl_pnp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pnp.AutoEllipsis = True
        Me.lbl_pnp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pnp.ForeColor = System.Drawing.Color.White
        Me.lbl_pnp.Location = New System.Drawing.Point(884, 564)
        Me.lbl_pnp.Name = "lbl_pnp"
        Me.lbl_pnp.Size = New System.Drawing.Size(98, 16)
        Me.lbl_pnp.TabIndex = 45
        Me.lbl_pnp.Text = "x322.456,56"
        Me.lbl_pnp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_pdv
        '
        Me.lbl_pdv.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pdv.AutoEllipsis = True
        Me.lbl_pdv.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pdv.ForeColor = System.Drawing.Color.White
        Me.lbl_pdv.Location = New System.Drawing.Point(884, 547)
        Me.lbl_pdv.Name = "lbl_pdv"
        Me.lbl_pdv.Size = New System.Drawing.Size(98, 16)
        Me.lbl_pdv.TabIndex = 43
        Me.lbl_pdv.Text = "x322.456,56"
        Me.lbl_pdv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_osnovica
        '
        Me.lbl_osnovica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_osnovica.AutoEllipsis = True
        Me.lbl_osnovica.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_osnovica.ForeColor = System.Drawing.Color.White
        Me.lbl_osnovica.Location = New System.Drawing.Point(884, 530)
        Me.lbl_osnovica.Name = "lbl_osnovica"
        Me.lbl_osnovica.Size = New System.Drawing.Size(98, 16)
        Me.lbl_osnovica.TabIndex = 41
        Me.lbl_osnovica.Text = "x322.456,56"
        Me.lbl_osnovica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_9
        '
        Me.lbl_stat_9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_9.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_9.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_9.Location = New System.Drawing.Point(666, 581)
        Me.lbl_stat_9.Name = "lbl_stat_9"
        Me.lbl_stat_9.Size = New System.Drawing.Size(316, 16)
        Me.lbl_stat_9.TabIndex = 46
        Me.lbl_stat_9.Text = "x Ukupno:"
        Me.lbl_stat_9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_8
        '
        Me.lbl_stat_8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_8.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_8.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_8.Location = New System.Drawing.Point(672, 564)
        Me.lbl_stat_8.Name = "lbl_stat_8"
        Me.lbl_stat_8.Size = New System.Drawing.Size(211, 16)
        Me.lbl_stat_8.TabIndex = 44
        Me.lbl_stat_8.Text = "x PNP:"
        Me.lbl_stat_8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_7
        '
        Me.lbl_stat_7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_7.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_7.Location = New System.Drawing.Point(672, 547)
        Me.lbl_stat_7.Name = "lbl_stat_7"
        Me.lbl_stat_7.Size = New System.Drawing.Size(211, 16)
        Me.lbl_stat_7.TabIndex = 42
        Me.lbl_stat_7.Text = "x PDV:"
        Me.lbl_stat_7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_6
        '
        Me.lbl_stat_6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_6.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_6.Location = New System.Drawing.Point(672, 530)
        Me.lbl_stat_6.Name = "lbl_stat_6"
        Me.lbl_stat_6.Size = New System.Drawing.Size(211, 16)
        Me.lbl_stat_6.TabIndex = 40
        Me.lbl_stat_6.Text = "x Osnovica:"
        Me.lbl_stat_6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_stat_3
        '
        Me.lbl_stat_3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_3.Location = New System.Drawing.Point(302, 569)
        Me.lbl_stat_3.Name = "lbl_stat_3"
        Me.lbl_stat_3.Size = New System.Drawing.Size(184, 16)
        Me.lbl_stat_3.TabIndex = 34
        Me.lbl_stat_3.Text = "x Zavrsni racun:"
        Me.lbl_stat_3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_zavrsni_racun
        '
        Me.lbl_zavrsni_racun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_zavrsni_racun.AutoEllipsis = True
        Me.lbl_zavrsni_racun.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_zavrsni_racun.ForeColor = System.Drawing.Color.White
        Me.lbl_zavrsni_racun.Location = New System.Drawing.Point(487, 569)
        Me.lbl_zavrsni_racun.Name = "lbl_zavrsni_racun"
        Me.lbl_zavrsni_racun.Size = New System.Drawing.Size(161, 16)
        Me.lbl_zavrsni_racun.TabIndex = 35
        Me.lbl_zavrsni_racun.Text = "x100000/POSL1/1"
        Me.lbl_zavrsni_racun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(302, 552)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(184, 16)
        Me.lbl_stat_2.TabIndex = 32
        Me.lbl_stat_2.Text = "x Pocetni racun:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_pocetni_racun
        '
        Me.lbl_pocetni_racun.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_pocetni_racun.AutoEllipsis = True
        Me.lbl_pocetni_racun.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_pocetni_racun.ForeColor = System.Drawing.Color.White
        Me.lbl_pocetni_racun.Location = New System.Drawing.Point(487, 552)
        Me.lbl_pocetni_racun.Name = "lbl_pocetni_racun"
        Me.lbl_pocetni_racun.Size = New System.Drawing.Size(161, 16)
        Me.lbl_pocetni_racun.TabIndex = 33
        Me.lbl_pocetni_racun.Text = "x100000/POSL1/1"
        Me.lbl_pocetni_racun.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_1
        '
        Me.lbl_stat_1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_stat_1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_1.Location = New System.Drawing.Point(302, 529)
        Me.lbl_stat_1.Name = "lbl_stat_1"
        Me.lbl_stat_1.Size = New System.Drawing.Size(184, 22)
        Me.lbl_stat_1.TabIndex = 30
        Me.lbl_stat_1.Text = "x Ukupan broj racuna:"
        Me.lbl_stat_1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_uk_broj_racuna
        '
        Me.lbl_uk_broj_racuna.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_uk_broj_racuna.AutoEllipsis = True
        Me.lbl_uk_broj_racuna.ForeColor = System.Drawing.Color.White
        Me.lbl_uk_broj_racuna.Location = New System.Drawing.Point(487, 529)
        Me.lbl_uk_broj_racuna.Name = "lbl_uk_broj_racuna"
        Me.lbl_uk_broj_racuna.Size = New System.Drawing.Size(161, 22)
        Me.lbl_uk_broj_racuna.TabIndex = 31
        Me.lbl_uk_broj_racuna.Text = "x 23456"
        Me.lbl_uk_broj_racuna.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.btn_graf_type)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_down)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_up)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 637)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(982, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 49
        '
        'btn_graf_type
        '
        Me.btn_graf_type.AcceptsFocus = False
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn_graf_type.Appearance = Appearance4
        Me.btn_graf_type.Location = New System.Drawing.Point(412, 3)
        Me.btn_graf_type.Name = "btn_graf_type"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.btn_graf_type.PressedAppearance = Appearance5
        Me.btn_graf_type.Size = New System.Drawing.Size(180, 72)
        Me.btn_graf_type.TabIndex = 2
        Me.btn_graf_type.Text = "x Tip grafa"
        Me.btn_graf_type.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance6.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance6
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraButton_down.PressedAppearance = Appearance1
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_down.TabIndex = 0
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance2.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance2
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(203, 3)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraButton_up.PressedAppearance = Appearance3
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance7.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance7
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(817, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraButton_Cancel.PressedAppearance = Appearance8
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Cancel.TabIndex = 5
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraButton_Tisak.Appearance = Appearance9
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(611, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraButton_Tisak.PressedAppearance = Appearance10
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(180, 72)
        Me.UltraButton_Tisak.TabIndex = 4
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 693)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(1000, 26)
        Me.lab_F_options.TabIndex = 48
        Me.lab_F_options.Text = "x F7 - Tisak    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_period
        '
        Me.lbl_period.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_period.Location = New System.Drawing.Point(2, 43)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(994, 28)
        Me.lbl_period.TabIndex = 26
        Me.lbl_period.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(2, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(994, 40)
        Me.lbl_main.TabIndex = 25
        Me.lbl_main.Text = "x DNEVNI PROMETI PO DANIMA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtxt_detaljno
        '
        Me.rtxt_detaljno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt_detaljno.BackColor = System.Drawing.Color.Black
        Me.rtxt_detaljno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxt_detaljno.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt_detaljno.ForeColor = System.Drawing.Color.PowderBlue
        Me.rtxt_detaljno.Location = New System.Drawing.Point(645, 77)
        Me.rtxt_detaljno.Name = "rtxt_detaljno"
        Me.rtxt_detaljno.ReadOnly = True
        Me.rtxt_detaljno.Size = New System.Drawing.Size(350, 449)
        Me.rtxt_detaljno.TabIndex = 29
        Me.rtxt_detaljno.Text = ""
        Me.rtxt_detaljno.WordWrap = False
        '
        'frm_Izvj_Fin_KASE_PLACANJA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.rtxt_osnovno)
        Me.Controls.Add(Me.Panel_Graph)
        Me.Controls.Add(Me.lbl_stanje_gotovine)
        Me.Controls.Add(Me.lbl_stat_5)
        Me.Controls.Add(Me.lbl_dnevni_polog)
        Me.Controls.Add(Me.lbl_stat_4)
        Me.Controls.Add(Me.lbl_ukupno)
        Me.Controls.Add(Me.lbl_pnp)
        Me.Controls.Add(Me.lbl_pdv)
        Me.Controls.Add(Me.lbl_osnovica)
        Me.Controls.Add(Me.lbl_stat_9)
        Me.Controls.Add(Me.lbl_stat_8)
        Me.Controls.Add(Me.lbl_stat_7)
        Me.Controls.Add(Me.lbl_stat_6)
        Me.Controls.Add(Me.lbl_stat_3)
        Me.Controls.Add(Me.lbl_zavrsni_racun)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_pocetni_racun)
        Me.Controls.Add(Me.lbl_stat_1)
        Me.Controls.Add(Me.lbl_uk_broj_racuna)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.rtxt_detaljno)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Fin_KASE_PLACANJA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Fin_KASE_PLACANJA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel_Graph.ResumeLayout(False)
        CType(Me.ultraChart_po_kasama, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraChart_po_placanjima, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents rtxt_osnovno As System.Windows.Forms.RichTextBox
    Friend WithEvents Panel_Graph As System.Windows.Forms.Panel
    Private WithEvents ultraChart_po_kasama As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraChart_po_placanjima As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents lbl_stanje_gotovine As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_5 As System.Windows.Forms.Label
    Friend WithEvents lbl_dnevni_polog As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_4 As System.Windows.Forms.Label
    Friend WithEvents lbl_ukupno As System.Windows.Forms.Label
    Friend WithEvents lbl_pnp As System.Windows.Forms.Label
    Friend WithEvents lbl_pdv As System.Windows.Forms.Label
    Friend WithEvents lbl_osnovica As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_9 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_8 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_7 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_6 As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_3 As System.Windows.Forms.Label
    Friend WithEvents lbl_zavrsni_racun As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_pocetni_racun As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_1 As System.Windows.Forms.Label
    Friend WithEvents lbl_uk_broj_racuna As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents btn_graf_type As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents rtxt_detaljno As System.Windows.Forms.RichTextBox
End Class
