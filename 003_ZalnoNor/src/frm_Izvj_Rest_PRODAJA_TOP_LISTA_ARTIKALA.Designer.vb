<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Izvj_Rest_PRODAJA_TOP_LISTA_ARTIKALA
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Izvj_Rest_PRODAJA_TOP_LISTA_ARTIKALA))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Me.lbl_period = New System.Windows.Forms.Label()
        Me.lbl_main = New System.Windows.Forms.Label()
        Me.lab_F_options_2 = New System.Windows.Forms.Label()
        Me.UltraButton_Tisak = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_Cancel = New Infragistics.Win.Misc.UltraButton()
        Me.UltraChart_Main = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.PanelGrid = New System.Windows.Forms.Panel()
        Me.UltraGrid_Main = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.Panel_Buttons_UpDown = New System.Windows.Forms.Panel()
        Me.UltraButton_page_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_up = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_down = New Infragistics.Win.Misc.UltraButton()
        Me.UltraButton_page_down = New Infragistics.Win.Misc.UltraButton()
        Me.lbl_Stat4 = New System.Windows.Forms.Label()
        Me.lbl_PNP = New System.Windows.Forms.Label()
        Me.lbl_PDV = New System.Windows.Forms.Label()
        Me.lbl_osnovica = New System.Windows.Forms.Label()
        Me.lbl_total = New System.Windows.Forms.Label()
        Me.lbl_Stat1 = New System.Windows.Forms.Label()
        Me.lbl_Stat3 = New System.Windows.Forms.Label()
        Me.lbl_Stat2 = New System.Windows.Forms.Label()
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
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelGrid.SuspendLayout()
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_Buttons_UpDown.SuspendLayout()
        Me.Panel_Bottom_Buttons.SuspendLayout()
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainerMain.Panel1.SuspendLayout()
        Me.SplitContainerMain.Panel2.SuspendLayout()
        Me.SplitContainerMain.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl_period
        '
        Me.lbl_period.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_period.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_period.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_period.Location = New System.Drawing.Point(9, 51)
        Me.lbl_period.Name = "lbl_period"
        Me.lbl_period.Size = New System.Drawing.Size(981, 30)
        Me.lbl_period.TabIndex = 1
        Me.lbl_period.Text = "x ZA PERIOD OD 25.04.2009 DO 15.06.2009"
        Me.lbl_period.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl_main
        '
        Me.lbl_main.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_main.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_main.ForeColor = System.Drawing.Color.Khaki
        Me.lbl_main.Location = New System.Drawing.Point(9, 4)
        Me.lbl_main.Name = "lbl_main"
        Me.lbl_main.Size = New System.Drawing.Size(981, 46)
        Me.lbl_main.TabIndex = 0
        Me.lbl_main.Text = "x TOP LISTA PRODANIH ARTIKALA"
        Me.lbl_main.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lab_F_options_2
        '
        Me.lab_F_options_2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lab_F_options_2.ForeColor = System.Drawing.Color.Gold
        Me.lab_F_options_2.Location = New System.Drawing.Point(0, 694)
        Me.lab_F_options_2.Name = "lab_F_options_2"
        Me.lab_F_options_2.Size = New System.Drawing.Size(999, 26)
        Me.lab_F_options_2.TabIndex = 3
        Me.lab_F_options_2.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraButton_Tisak
        '
        Me.UltraButton_Tisak.AcceptsFocus = False
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.Appearance = Appearance1
        Me.UltraButton_Tisak.Location = New System.Drawing.Point(731, 3)
        Me.UltraButton_Tisak.Name = "UltraButton_Tisak"
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Tisak.PressedAppearance = Appearance2
        Me.UltraButton_Tisak.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Tisak.TabIndex = 9
        Me.UltraButton_Tisak.Text = "x Tisak"
        Me.UltraButton_Tisak.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Cancel
        '
        Me.UltraButton_Cancel.AcceptsFocus = False
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_Cancel.Appearance = Appearance3
        Me.UltraButton_Cancel.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_Cancel.ImageSize = New System.Drawing.Size(48, 48)
        Me.UltraButton_Cancel.Location = New System.Drawing.Point(819, 3)
        Me.UltraButton_Cancel.Margin = New System.Windows.Forms.Padding(5)
        Me.UltraButton_Cancel.Name = "UltraButton_Cancel"
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Cancel.PressedAppearance = Appearance4
        Me.UltraButton_Cancel.Size = New System.Drawing.Size(130, 72)
        Me.UltraButton_Cancel.TabIndex = 10
        Me.UltraButton_Cancel.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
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
        Me.UltraChart_Main.Axis.Y.TickmarkInterval = 400.0R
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
        PaintElement2.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
        PaintElement2.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(17, Byte), Integer))
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(108, Byte), Integer), CType(CType(176, Byte), Integer))
        PaintElement3.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
        PaintElement3.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(53, Byte), Integer), CType(CType(200, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement4.Fill = System.Drawing.Color.FromArgb(CType(CType(215, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(5, Byte), Integer))
        PaintElement4.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
        PaintElement4.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(16, Byte), Integer))
        PaintElement5.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(2, Byte), Integer))
        PaintElement5.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
        PaintElement5.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(81, Byte), Integer))
        PaintElement6.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.Gradient
        PaintElement6.Fill = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(122, Byte), Integer), CType(CType(10, Byte), Integer))
        PaintElement6.FillGradientStyle = Infragistics.UltraChart.Shared.Styles.GradientStyle.Horizontal
        PaintElement6.FillStopColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(208, Byte), Integer), CType(CType(66, Byte), Integer))
        Me.UltraChart_Main.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement2, PaintElement3, PaintElement4, PaintElement5, PaintElement6})
        Me.UltraChart_Main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraChart_Main.Enabled = False
        Me.UltraChart_Main.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraChart_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraChart_Main.Name = "UltraChart_Main"
        Me.UltraChart_Main.Size = New System.Drawing.Size(991, 162)
        Me.UltraChart_Main.TabIndex = 47
        Me.UltraChart_Main.TitleTop.Text = "Chart 2"
        Me.UltraChart_Main.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'PanelGrid
        '
        Me.PanelGrid.Controls.Add(Me.UltraGrid_Main)
        Me.PanelGrid.Controls.Add(Me.Panel_Buttons_UpDown)
        Me.PanelGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelGrid.Location = New System.Drawing.Point(0, 0)
        Me.PanelGrid.Name = "PanelGrid"
        Me.PanelGrid.Size = New System.Drawing.Size(991, 325)
        Me.PanelGrid.TabIndex = 0
        '
        'UltraGrid_Main
        '
        Me.UltraGrid_Main.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.Black
        Me.UltraGrid_Main.DisplayLayout.Appearance = Appearance5
        Me.UltraGrid_Main.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColMoving = Infragistics.Win.UltraWinGrid.AllowColMoving.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.None
        Me.UltraGrid_Main.DisplayLayout.Override.AllowColSwapping = Infragistics.Win.UltraWinGrid.AllowColSwapping.NotAllowed
        Me.UltraGrid_Main.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Me.UltraGrid_Main.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ThemedElementAlpha = Infragistics.Win.Alpha.Transparent
        Me.UltraGrid_Main.DisplayLayout.Override.HeaderAppearance = Appearance7
        Me.UltraGrid_Main.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraGrid_Main.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Fixed
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Me.UltraGrid_Main.DisplayLayout.Override.SelectedRowAppearance = Appearance8
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.None
        Me.UltraGrid_Main.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        Appearance9.BackColor = System.Drawing.Color.Black
        ScrollBarLook1.Appearance = Appearance9
        Me.UltraGrid_Main.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.UltraGrid_Main.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToLastItem
        Me.UltraGrid_Main.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraGrid_Main.Location = New System.Drawing.Point(0, 0)
        Me.UltraGrid_Main.Name = "UltraGrid_Main"
        Me.UltraGrid_Main.Size = New System.Drawing.Size(889, 323)
        Me.UltraGrid_Main.TabIndex = 0
        Me.UltraGrid_Main.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel_Buttons_UpDown
        '
        Me.Panel_Buttons_UpDown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_up)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_down)
        Me.Panel_Buttons_UpDown.Controls.Add(Me.UltraButton_page_down)
        Me.Panel_Buttons_UpDown.Location = New System.Drawing.Point(898, 0)
        Me.Panel_Buttons_UpDown.Name = "Panel_Buttons_UpDown"
        Me.Panel_Buttons_UpDown.Size = New System.Drawing.Size(94, 323)
        Me.Panel_Buttons_UpDown.TabIndex = 1
        '
        'UltraButton_page_up
        '
        Me.UltraButton_page_up.AcceptsFocus = False
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.ForeColor = System.Drawing.Color.Gray
        Appearance10.Image = CType(resources.GetObject("Appearance5.Image"), Object)
        Appearance10.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_up.Appearance = Appearance10
        Me.UltraButton_page_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_up.Location = New System.Drawing.Point(1, 8)
        Me.UltraButton_page_up.Name = "UltraButton_page_up"
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_up.PressedAppearance = Appearance11
        Me.UltraButton_page_up.ShowOutline = False
        Me.UltraButton_page_up.Size = New System.Drawing.Size(84, 60)
        Me.UltraButton_page_up.TabIndex = 0
        Me.UltraButton_page_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_up
        '
        Me.UltraButton_up.AcceptsFocus = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.ForeColor = System.Drawing.Color.Gray
        Appearance12.Image = CType(resources.GetObject("Appearance11.Image"), Object)
        Appearance12.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance12.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_up.Appearance = Appearance12
        Me.UltraButton_up.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_up.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_up.Location = New System.Drawing.Point(1, 78)
        Me.UltraButton_up.Name = "UltraButton_up"
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_up.PressedAppearance = Appearance13
        Me.UltraButton_up.ShowOutline = False
        Me.UltraButton_up.Size = New System.Drawing.Size(84, 60)
        Me.UltraButton_up.TabIndex = 1
        Me.UltraButton_up.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_down
        '
        Me.UltraButton_down.AcceptsFocus = False
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.Image = CType(resources.GetObject("Appearance7.Image"), Object)
        Appearance14.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_down.Appearance = Appearance14
        Me.UltraButton_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_down.Location = New System.Drawing.Point(1, 149)
        Me.UltraButton_down.Name = "UltraButton_down"
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_down.PressedAppearance = Appearance15
        Me.UltraButton_down.ShowOutline = False
        Me.UltraButton_down.Size = New System.Drawing.Size(84, 60)
        Me.UltraButton_down.TabIndex = 2
        Me.UltraButton_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_page_down
        '
        Me.UltraButton_page_down.AcceptsFocus = False
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.ForeColor = System.Drawing.Color.Gray
        Appearance16.Image = CType(resources.GetObject("Appearance9.Image"), Object)
        Appearance16.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance16.ImageVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraButton_page_down.Appearance = Appearance16
        Me.UltraButton_page_down.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraButton_page_down.ImageSize = New System.Drawing.Size(32, 32)
        Me.UltraButton_page_down.Location = New System.Drawing.Point(1, 221)
        Me.UltraButton_page_down.Name = "UltraButton_page_down"
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_page_down.PressedAppearance = Appearance17
        Me.UltraButton_page_down.ShowOutline = False
        Me.UltraButton_page_down.Size = New System.Drawing.Size(84, 60)
        Me.UltraButton_page_down.TabIndex = 3
        Me.UltraButton_page_down.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'lbl_Stat4
        '
        Me.lbl_Stat4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat4.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat4.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat4.Location = New System.Drawing.Point(39, 577)
        Me.lbl_Stat4.Name = "lbl_Stat4"
        Me.lbl_Stat4.Size = New System.Drawing.Size(247, 20)
        Me.lbl_Stat4.TabIndex = 1
        Me.lbl_Stat4.Text = "x Osnovica:"
        Me.lbl_Stat4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_PNP
        '
        Me.lbl_PNP.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PNP.AutoEllipsis = True
        Me.lbl_PNP.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PNP.ForeColor = System.Drawing.Color.White
        Me.lbl_PNP.Location = New System.Drawing.Point(287, 598)
        Me.lbl_PNP.Name = "lbl_PNP"
        Me.lbl_PNP.Size = New System.Drawing.Size(224, 36)
        Me.lbl_PNP.TabIndex = 4
        Me.lbl_PNP.Text = "x 1.433.234,45"
        Me.lbl_PNP.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_PDV
        '
        Me.lbl_PDV.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_PDV.AutoEllipsis = True
        Me.lbl_PDV.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_PDV.ForeColor = System.Drawing.Color.White
        Me.lbl_PDV.Location = New System.Drawing.Point(512, 598)
        Me.lbl_PDV.Name = "lbl_PDV"
        Me.lbl_PDV.Size = New System.Drawing.Size(224, 36)
        Me.lbl_PDV.TabIndex = 6
        Me.lbl_PDV.Text = "x 1.433.234,45"
        Me.lbl_PDV.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_osnovica
        '
        Me.lbl_osnovica.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_osnovica.AutoEllipsis = True
        Me.lbl_osnovica.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_osnovica.ForeColor = System.Drawing.Color.White
        Me.lbl_osnovica.Location = New System.Drawing.Point(39, 598)
        Me.lbl_osnovica.Name = "lbl_osnovica"
        Me.lbl_osnovica.Size = New System.Drawing.Size(247, 36)
        Me.lbl_osnovica.TabIndex = 2
        Me.lbl_osnovica.Text = "x 12.433.234,45"
        Me.lbl_osnovica.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_total
        '
        Me.lbl_total.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_total.AutoEllipsis = True
        Me.lbl_total.Font = New System.Drawing.Font("Tahoma", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_total.ForeColor = System.Drawing.Color.White
        Me.lbl_total.Location = New System.Drawing.Point(737, 598)
        Me.lbl_total.Name = "lbl_total"
        Me.lbl_total.Size = New System.Drawing.Size(247, 36)
        Me.lbl_total.TabIndex = 8
        Me.lbl_total.Text = "x 12.433.234,45"
        Me.lbl_total.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat1
        '
        Me.lbl_Stat1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat1.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat1.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat1.Location = New System.Drawing.Point(737, 577)
        Me.lbl_Stat1.Name = "lbl_Stat1"
        Me.lbl_Stat1.Size = New System.Drawing.Size(247, 20)
        Me.lbl_Stat1.TabIndex = 7
        Me.lbl_Stat1.Text = "x Ukupno:"
        Me.lbl_Stat1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat3
        '
        Me.lbl_Stat3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat3.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat3.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat3.Location = New System.Drawing.Point(287, 577)
        Me.lbl_Stat3.Name = "lbl_Stat3"
        Me.lbl_Stat3.Size = New System.Drawing.Size(224, 20)
        Me.lbl_Stat3.TabIndex = 3
        Me.lbl_Stat3.Text = "x PNP:"
        Me.lbl_Stat3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl_Stat2
        '
        Me.lbl_Stat2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lbl_Stat2.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lbl_Stat2.ForeColor = System.Drawing.Color.DarkKhaki
        Me.lbl_Stat2.Location = New System.Drawing.Point(512, 577)
        Me.lbl_Stat2.Name = "lbl_Stat2"
        Me.lbl_Stat2.Size = New System.Drawing.Size(224, 20)
        Me.lbl_Stat2.TabIndex = 5
        Me.lbl_Stat2.Text = "x PDV:"
        Me.lbl_Stat2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel_Bottom_Buttons
        '
        Me.Panel_Bottom_Buttons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.Panel_Bottom_Buttons.Location = New System.Drawing.Point(9, 638)
        Me.Panel_Bottom_Buttons.Name = "Panel_Bottom_Buttons"
        Me.Panel_Bottom_Buttons.Size = New System.Drawing.Size(980, 82)
        Me.Panel_Bottom_Buttons.TabIndex = 4
        '
        'UltraButton_Graf
        '
        Me.UltraButton_Graf.AcceptsFocus = False
        Me.UltraButton_Graf.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.Appearance = Appearance18
        Me.UltraButton_Graf.Location = New System.Drawing.Point(29, 3)
        Me.UltraButton_Graf.Name = "UltraButton_Graf"
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf.PressedAppearance = Appearance19
        Me.UltraButton_Graf.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Graf.TabIndex = 0
        Me.UltraButton_Graf.Text = "x Graf"
        Me.UltraButton_Graf.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Text
        '
        Me.UltraButton_Graf_Text.AcceptsFocus = False
        Me.UltraButton_Graf_Text.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.Appearance = Appearance20
        Me.UltraButton_Graf_Text.Location = New System.Drawing.Point(115, 3)
        Me.UltraButton_Graf_Text.Name = "UltraButton_Graf_Text"
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Text.PressedAppearance = Appearance21
        Me.UltraButton_Graf_Text.Size = New System.Drawing.Size(80, 72)
        Me.UltraButton_Graf_Text.TabIndex = 1
        Me.UltraButton_Graf_Text.Text = "x G text"
        Me.UltraButton_Graf_Text.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_RightAll
        '
        Me.UltraButton_Graf_RightAll.AcceptsFocus = False
        Me.UltraButton_Graf_RightAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_RightAll.Appearance = Appearance22
        Me.UltraButton_Graf_RightAll.Location = New System.Drawing.Point(677, 3)
        Me.UltraButton_Graf_RightAll.Name = "UltraButton_Graf_RightAll"
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_RightAll.PressedAppearance = Appearance23
        Me.UltraButton_Graf_RightAll.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_RightAll.TabIndex = 8
        Me.UltraButton_Graf_RightAll.Text = "x G >>"
        Me.UltraButton_Graf_RightAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Minus
        '
        Me.UltraButton_Graf_Minus.AcceptsFocus = False
        Me.UltraButton_Graf_Minus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.Appearance = Appearance24
        Me.UltraButton_Graf_Minus.Location = New System.Drawing.Point(361, 3)
        Me.UltraButton_Graf_Minus.Name = "UltraButton_Graf_Minus"
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Minus.PressedAppearance = Appearance25
        Me.UltraButton_Graf_Minus.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Minus.TabIndex = 4
        Me.UltraButton_Graf_Minus.Text = "x G -"
        Me.UltraButton_Graf_Minus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_LeftAll
        '
        Me.UltraButton_Graf_LeftAll.AcceptsFocus = False
        Me.UltraButton_Graf_LeftAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.Appearance = Appearance26
        Me.UltraButton_Graf_LeftAll.Location = New System.Drawing.Point(441, 3)
        Me.UltraButton_Graf_LeftAll.Name = "UltraButton_Graf_LeftAll"
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_LeftAll.PressedAppearance = Appearance27
        Me.UltraButton_Graf_LeftAll.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_LeftAll.TabIndex = 5
        Me.UltraButton_Graf_LeftAll.Text = "x G <<"
        Me.UltraButton_Graf_LeftAll.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Left
        '
        Me.UltraButton_Graf_Left.AcceptsFocus = False
        Me.UltraButton_Graf_Left.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.Appearance = Appearance28
        Me.UltraButton_Graf_Left.Location = New System.Drawing.Point(521, 3)
        Me.UltraButton_Graf_Left.Name = "UltraButton_Graf_Left"
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Left.PressedAppearance = Appearance29
        Me.UltraButton_Graf_Left.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Left.TabIndex = 6
        Me.UltraButton_Graf_Left.Text = "x G <"
        Me.UltraButton_Graf_Left.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Right
        '
        Me.UltraButton_Graf_Right.AcceptsFocus = False
        Me.UltraButton_Graf_Right.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.Appearance = Appearance30
        Me.UltraButton_Graf_Right.Location = New System.Drawing.Point(597, 3)
        Me.UltraButton_Graf_Right.Name = "UltraButton_Graf_Right"
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Right.PressedAppearance = Appearance31
        Me.UltraButton_Graf_Right.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Right.TabIndex = 7
        Me.UltraButton_Graf_Right.Text = "x G >"
        Me.UltraButton_Graf_Right.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_Plus
        '
        Me.UltraButton_Graf_Plus.AcceptsFocus = False
        Me.UltraButton_Graf_Plus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.Appearance = Appearance32
        Me.UltraButton_Graf_Plus.Location = New System.Drawing.Point(281, 3)
        Me.UltraButton_Graf_Plus.Name = "UltraButton_Graf_Plus"
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_Plus.PressedAppearance = Appearance33
        Me.UltraButton_Graf_Plus.Size = New System.Drawing.Size(74, 72)
        Me.UltraButton_Graf_Plus.TabIndex = 3
        Me.UltraButton_Graf_Plus.Text = "x G +"
        Me.UltraButton_Graf_Plus.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraButton_Graf_All
        '
        Me.UltraButton_Graf_All.AcceptsFocus = False
        Me.UltraButton_Graf_All.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance34.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.Appearance = Appearance34
        Me.UltraButton_Graf_All.Location = New System.Drawing.Point(201, 3)
        Me.UltraButton_Graf_All.Name = "UltraButton_Graf_All"
        Appearance35.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraButton_Graf_All.PressedAppearance = Appearance35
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
        Me.lab_F_options_1.Location = New System.Drawing.Point(0, 668)
        Me.lab_F_options_1.Name = "lab_F_options_1"
        Me.lab_F_options_1.Size = New System.Drawing.Size(999, 26)
        Me.lab_F_options_1.TabIndex = 5
        Me.lab_F_options_1.Text = "x ENTER - Nastavak    ESC - Izlaz"
        Me.lab_F_options_1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SplitContainerMain
        '
        Me.SplitContainerMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainerMain.IsSplitterFixed = True
        Me.SplitContainerMain.Location = New System.Drawing.Point(4, 83)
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
        Me.SplitContainerMain.Size = New System.Drawing.Size(991, 489)
        Me.SplitContainerMain.SplitterDistance = 162
        Me.SplitContainerMain.SplitterWidth = 2
        Me.SplitContainerMain.TabIndex = 6
        Me.SplitContainerMain.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UltraChart_Main)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(991, 162)
        Me.Panel1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.PanelGrid)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(991, 325)
        Me.Panel2.TabIndex = 1
        '
        'frm_Izvj_Rest_PRODAJA_TOP_LISTA_ARTIKALA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1000, 720)
        Me.Controls.Add(Me.SplitContainerMain)
        Me.Controls.Add(Me.lbl_Stat4)
        Me.Controls.Add(Me.Panel_Bottom_Buttons)
        Me.Controls.Add(Me.lbl_PNP)
        Me.Controls.Add(Me.lbl_PDV)
        Me.Controls.Add(Me.lab_F_options_2)
        Me.Controls.Add(Me.lbl_osnovica)
        Me.Controls.Add(Me.lbl_period)
        Me.Controls.Add(Me.lbl_total)
        Me.Controls.Add(Me.lbl_main)
        Me.Controls.Add(Me.lbl_Stat1)
        Me.Controls.Add(Me.lab_F_options_1)
        Me.Controls.Add(Me.lbl_Stat3)
        Me.Controls.Add(Me.lbl_Stat2)
        Me.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Izvj_Rest_PRODAJA_TOP_LISTA_ARTIKALA"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frm_Izvj_Rest_PRODAJA_TOP_LISTA_ARTIKALA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UltraChart_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelGrid.ResumeLayout(False)
        CType(Me.UltraGrid_Main, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_Buttons_UpDown.ResumeLayout(False)
        Me.Panel_Bottom_Buttons.ResumeLayout(False)
        Me.SplitContainerMain.Panel1.ResumeLayout(False)
        Me.SplitContainerMain.Panel2.ResumeLayout(False)
        CType(Me.SplitContainerMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainerMain.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl_period As System.Windows.Forms.Label
    Friend WithEvents lbl_main As System.Windows.Forms.Label
    Friend WithEvents lab_F_options_2 As System.Windows.Forms.Label
    Friend WithEvents UltraButton_Tisak As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Cancel As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_page_down As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_up As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lbl_Stat4 As System.Windows.Forms.Label
    Friend WithEvents lbl_PNP As System.Windows.Forms.Label
    Friend WithEvents lbl_PDV As System.Windows.Forms.Label
    Friend WithEvents lbl_osnovica As System.Windows.Forms.Label
    Friend WithEvents lbl_total As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat1 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat3 As System.Windows.Forms.Label
    Friend WithEvents lbl_Stat2 As System.Windows.Forms.Label
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid
    Private WithEvents UltraChart_Main As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents PanelGrid As System.Windows.Forms.Panel
    Friend WithEvents Panel_Buttons_UpDown As System.Windows.Forms.Panel
    Friend WithEvents Panel_Bottom_Buttons As System.Windows.Forms.Panel
    Friend WithEvents UltraButton_Graf As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Text As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_RightAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Minus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_LeftAll As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Left As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Right As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_Plus As Infragistics.Win.Misc.UltraButton
    Friend WithEvents UltraButton_Graf_All As Infragistics.Win.Misc.UltraButton
    Friend WithEvents lab_F_options_1 As System.Windows.Forms.Label
    Friend WithEvents SplitContainerMain As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
