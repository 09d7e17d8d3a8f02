<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Izvj_Fin_NAPOJNICE_Konobar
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Fin_NAPOJNICE_Konobar))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.panel_graph = New System.Windows.Forms.Panel()
        Me.ultraChart_Konobari = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.ultraChart_Nacini_Placanja = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.lbl_ukupno = New System.Windows.Forms.Label()
        Me.lbl_stat_2 = New System.Windows.Forms.Label()
        Me.lbl_period = New System.Windows.Forms.Label()
        Me.Panel_Bottom_Buttons = New System.Windows.Forms.Panel()
        Me.btn_graf_labels = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lab_F_options = New System.Windows.Forms.Label()
        Me.rtxt_details = New System.Windows.Forms.RichTextBox()
        Me.lbl_konobar = New System.Windows.Forms.Label()
        Me.panel_graph.SuspendLayout()
        CType(Me.ultraChart_Konobari, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraChart_Nacini_Placanja, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        Me.SuspendLayout()
        '
        'panel_graph
        '
        Me.panel_graph.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.panel_graph.Controls.Add(Me.ultraChart_Konobari)
        Me.panel_graph.Controls.Add(Me.ultraChart_Nacini_Placanja)
        Me.panel_graph.Location = New System.Drawing.Point(0, 135)
        Me.panel_graph.Name = "panel_graph"
        Me.panel_graph.Size = New System.Drawing.Size(467, 512)
        Me.panel_graph.TabIndex = 3
        '
        'ultraChart_Konobari
        '
        Me.ultraChart_Konobari.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ultraChart_Konobari.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_Konobari.Axis.PE = PaintElement1
        Me.ultraChart_Konobari.Axis.X.Extent = 60
        Me.ultraChart_Konobari.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_Konobari.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_Konobari.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_Konobari.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_Konobari.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Konobari.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_Konobari.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Konobari.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_Konobari.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Konobari.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_Konobari.Axis.X.Visible = False
        Me.ultraChart_Konobari.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_Konobari.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Konobari.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.X2.Labels.Visible = False
        Me.ultraChart_Konobari.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Konobari.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_Konobari.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Konobari.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_Konobari.Axis.X2.Visible = False
        Me.ultraChart_Konobari.Axis.Y.Extent = 20
        Me.ultraChart_Konobari.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_Konobari.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_Konobari.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_Konobari.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Konobari.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Konobari.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_Konobari.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Konobari.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_Konobari.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_Konobari.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart_Konobari.Axis.Y.Visible = False
        Me.ultraChart_Konobari.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_Konobari.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Konobari.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.Y2.Labels.Visible = False
        Me.ultraChart_Konobari.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Konobari.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_Konobari.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Konobari.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_Konobari.Axis.Y2.Visible = False
        Me.ultraChart_Konobari.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_Konobari.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Konobari.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_Konobari.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Konobari.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_Konobari.Axis.Z.Visible = False
        Me.ultraChart_Konobari.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_Konobari.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Konobari.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Konobari.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Konobari.Axis.Z2.Labels.Visible = False
        Me.ultraChart_Konobari.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Konobari.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_Konobari.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Konobari.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Konobari.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Konobari.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_Konobari.Axis.Z2.Visible = False
        Me.ultraChart_Konobari.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_Konobari.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_Konobari.Border.CornerRadius = 5
        Me.ultraChart_Konobari.Border.Thickness = 0
        Me.ultraChart_Konobari.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_Konobari.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_Konobari.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_Konobari.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ultraChart_Konobari.Enabled = False
        Me.ultraChart_Konobari.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_Konobari.Location = New System.Drawing.Point(27, 13)
        Me.ultraChart_Konobari.Name = "ultraChart_Konobari"
        Me.ultraChart_Konobari.Size = New System.Drawing.Size(233, 173)
        Me.ultraChart_Konobari.TabIndex = 70
        Me.ultraChart_Konobari.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'ultraChart_Nacini_Placanja
        '
        Me.ultraChart_Nacini_Placanja.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ultraChart_Nacini_Placanja.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraChart_Nacini_Placanja.Axis.PE = PaintElement2
        Me.ultraChart_Nacini_Placanja.Axis.X.Extent = 60
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Nacini_Placanja.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.X.MajorGridLines.Visible = True
        Me.ultraChart_Nacini_Placanja.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Nacini_Placanja.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.X.MinorGridLines.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.X.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraChart_Nacini_Placanja.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Nacini_Placanja.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.X2.Labels.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Nacini_Placanja.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.X2.MajorGridLines.Visible = True
        Me.ultraChart_Nacini_Placanja.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Nacini_Placanja.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.X2.MinorGridLines.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.X2.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.Y.Extent = 20
        Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14.0!)
        Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Nacini_Placanja.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.Y.MajorGridLines.Visible = True
        Me.ultraChart_Nacini_Placanja.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Nacini_Placanja.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.Y.MinorGridLines.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.Y.TickmarkInterval = 40.0R
        Me.ultraChart_Nacini_Placanja.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraChart_Nacini_Placanja.Axis.Y.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraChart_Nacini_Placanja.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraChart_Nacini_Placanja.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.Y2.Labels.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Nacini_Placanja.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraChart_Nacini_Placanja.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Nacini_Placanja.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.Y2.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_Nacini_Placanja.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Nacini_Placanja.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.Z.MajorGridLines.Visible = True
        Me.ultraChart_Nacini_Placanja.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Nacini_Placanja.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.Z.MinorGridLines.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.Z.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.Z2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraChart_Nacini_Placanja.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraChart_Nacini_Placanja.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraChart_Nacini_Placanja.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraChart_Nacini_Placanja.Axis.Z2.Labels.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraChart_Nacini_Placanja.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraChart_Nacini_Placanja.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraChart_Nacini_Placanja.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraChart_Nacini_Placanja.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraChart_Nacini_Placanja.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraChart_Nacini_Placanja.Axis.Z2.Visible = False
        Me.ultraChart_Nacini_Placanja.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ultraChart_Nacini_Placanja.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraChart_Nacini_Placanja.Border.CornerRadius = 5
        Me.ultraChart_Nacini_Placanja.Border.Thickness = 0
        Me.ultraChart_Nacini_Placanja.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraChart_Nacini_Placanja.ColorModel.ColorBegin = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_Nacini_Placanja.ColorModel.ColorEnd = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ultraChart_Nacini_Placanja.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ultraChart_Nacini_Placanja.Enabled = False
        Me.ultraChart_Nacini_Placanja.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraChart_Nacini_Placanja.Location = New System.Drawing.Point(27, 192)
        Me.ultraChart_Nacini_Placanja.Name = "ultraChart_Nacini_Placanja"
        Me.ultraChart_Nacini_Placanja.Size = New System.Drawing.Size(233, 173)
        Me.ultraChart_Nacini_Placanja.TabIndex = 72
        Me.ultraChart_Nacini_Placanja.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'lbl_ukupno
        '
        Me.lbl_ukupno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_ukupno.AutoEllipsis = True
        Me.lbl_ukupno.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_ukupno.ForeColor = System.Drawing.Color.White
        Me.lbl_ukupno.Location = New System.Drawing.Point(756, 595)
        Me.lbl_ukupno.Name = "lbl_ukupno"
        Me.lbl_ukupno.Size = New System.Drawing.Size(262, 50)
        Me.lbl_ukupno.TabIndex = 6
        Me.lbl_ukupno.Text = "x3.322.456,56"
        Me.lbl_ukupno.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl_stat_2
        '
        Me.lbl_stat_2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_stat_2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_stat_2.Location = New System.Drawing.Point(494, 610)
        Me.lbl_stat_2.Name = "lbl_stat_2"
        Me.lbl_stat_2.Size = New System.Drawing.Size(256, 28)
        Me.lbl_stat_2.TabIndex = 5
        Me.lbl_stat_2.Text = "x Ukupno napojnice:"
        Me.lbl_stat_2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_period
        '
        Me.lbl_period.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_period.Location = New System.Drawing.Point(6, 51)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(1007, 28)
        Me.lbl_period.TabIndex = 1
        Me.lbl_period.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.btn_graf_labels)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_down)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_up)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Cancel)
        Me.Panel_Bottom_Buttons.Controls.Add(Me.UltraButton_Tisak)
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 653)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(1000, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 8
        '
        'btn_graf_labels
        '
        Me.btn_graf_labels.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_graf_labels.Appearance = Appearance1
        Me.btn_graf_labels.Location = New System.Drawing.Point(545, 3)
        Me.btn_graf_labels.Name = "btn_graf_labels"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.btn_graf_labels.PressedAppearance = Appearance2
        Me.btn_graf_labels.Size = New System.Drawing.Size(109, 72)
        Me.btn_graf_labels.TabIndex = 2
        Me.btn_graf_labels.Text = "x Tekst grafa"
        Me.btn_graf_labels.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.Image = CType(resources.GetObject("Appearance13.Image"), Object)
        Appearance13.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance13.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance13
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(3, 3)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance3
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 72)
        Me.UltraButton_down.TabIndex = 0
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.Image = CType(resources.GetObject("Appearance15.Image"), Object)
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance15
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(93, 3)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance5
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 72)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.Image = CType(resources.GetObject("Appearance17.Image"), Object)
        Appearance17.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance17.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance17
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(864, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance7
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(109, 72)
        Me.UltraButton_Cancel.TabIndex = 4
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance8
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(747, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance16
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(109, 72)
        Me.UltraButton_Tisak.TabIndex = 3
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(6, 2)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(1007, 48)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x FINANCIJSKI IZVJEŠTAJ NAPOJNICA ZA KONOBARA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options
        '
        Me.lab_F_options.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options.Location = New System.Drawing.Point(0, 709)
        Me.lab_F_options.Name = "lab_F_options"
        Me.lab_F_options.Size = New System.Drawing.Size(1022, 26)
        Me.lab_F_options.TabIndex = 7
        Me.lab_F_options.Text = "x F7 - Tisak    ESC - Izlaz"
        Me.lab_F_options.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rtxt_details
        '
        Me.rtxt_details.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtxt_details.BackColor = System.Drawing.Color.Black
        Me.rtxt_details.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.rtxt_details.Font = New System.Drawing.Font("Courier New", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.rtxt_details.ForeColor = System.Drawing.Color.LightSkyBlue
        Me.rtxt_details.Location = New System.Drawing.Point(473, 135)
        Me.rtxt_details.Name = "rtxt_details"
        Me.rtxt_details.ReadOnly = True
        Me.rtxt_details.Size = New System.Drawing.Size(548, 422)
        Me.rtxt_details.TabIndex = 4
        Me.rtxt_details.Text = "text is here"
        Me.rtxt_details.WordWrap = False
        '
        'lbl_konobar
        '
        Me.lbl_konobar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_konobar.AutoEllipsis = True
        Me.lbl_konobar.Font = New System.Drawing.Font("Tahoma", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_konobar.ForeColor = System.Drawing.Color.White
        Me.lbl_konobar.Location = New System.Drawing.Point(5, 80)
        Me.lbl_konobar.Name = "lbl_konobar"
        Me.lbl_konobar.Size = New System.Drawing.Size(1008, 40)
        Me.lbl_konobar.TabIndex = 2
        Me.lbl_konobar.Text = "x Konobar name"
        Me.lbl_konobar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'frm_Izvj_Fin_NAPOJNICE_Konobar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1022, 736)
        Me.Controls.Add(Me.lbl_konobar)
        Me.Controls.Add(Me.panel_graph)
        Me.Controls.Add(Me.lbl_ukupno)
        Me.Controls.Add(Me.lbl_stat_2)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lab_F_options)
        Me.Controls.Add(Me.rtxt_details)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Fin_NAPOJNICE_Konobar"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Fin_NAPOJNICE_Konobar"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panel_graph.ResumeLayout(False)
        CType(Me.ultraChart_Konobari, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraChart_Nacini_Placanja, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents panel_graph As System.Windows.Forms.Panel
    Private WithEvents ultraChart_Konobari As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraChart_Nacini_Placanja As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents lbl_ukupno As System.Windows.Forms.Label
    Friend WithEvents lbl_stat_2 As System.Windows.Forms.Label
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents btn_graf_labels As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lab_F_options As System.Windows.Forms.Label
    Friend WithEvents rtxt_details As System.Windows.Forms.RichTextBox
    Friend WithEvents lbl_konobar As System.Windows.Forms.Label
End Class
