' ===== Stand-in for Infragistics (Infragistics.Win.UltraWinChart.UltraChart): a plain stand-in written from the suite's callers =====
' The chart binds a DataTable / DataView (Data.IncludeColumn, RowLabelsColumn, SwapRowsAndColumns),
' draws it as a pie / doughnut, column / bar or line / area chart in its colour model, and raises
' InvalidDataReceived (with the text it then shows) when there is nothing it can draw.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Resources.Appearance

Namespace Infragistics.UltraChart.Resources.Appearance

    Public Class LabelLayout
        Public Property Behavior As AxisLabelLayoutBehaviors
        Public Property Padding As Integer
    End Class

    Public Class LabelStyle
        Public Property Orientation As TextOrientation
        Public Property RotationAngle As Integer
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property Dx As Integer
        Public Property Dy As Integer
    End Class

    Public Class SeriesLabelsAppearance
        Public Property Font As Font
        Public Property FontColor As Color = Color.Black
        Public Property Orientation As TextOrientation
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property FormatString As String
        Public Property Format As AxisSeriesLabelFormat
        Public Property Visible As Boolean = True
        Public ReadOnly Property Layout As New LabelLayout()
        Public ReadOnly Property LabelStyle As New LabelStyle()
    End Class

    Public Class AxisLabelAppearance
        Public Property Font As Font
        Public Property FontColor As Color = Color.Black
        Public Property Orientation As TextOrientation
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property ItemFormatString As String
        Public Property ItemFormat As AxisItemLabelFormat
        Public Property Visible As Boolean = True
        Public ReadOnly Property Layout As New LabelLayout()
        Public ReadOnly Property LabelStyle As New LabelStyle()
        Public ReadOnly Property SeriesLabels As New SeriesLabelsAppearance()
    End Class

    Public Class GridLinesAppearance
        Public Property Visible As Boolean = True
        Public Property Color As Color = Color.Gainsboro
        Public Property DrawStyle As LineDrawStyle
        Public Property AlphaLevel As Byte = 255
        Public Property Thickness As Integer = 1
    End Class

    Public Class ScrollScaleAppearance
        Public Property Scale As Double = 1
        Public Property Scroll As Double
        Public Property Visible As Boolean
        Public Property Width As Integer
    End Class

    Public Class AxisItem
        Public ReadOnly Property Labels As New AxisLabelAppearance()
        Public ReadOnly Property MajorGridLines As New GridLinesAppearance()
        Public ReadOnly Property MinorGridLines As New GridLinesAppearance() With {.Visible = False}
        Public ReadOnly Property ScrollScale As New ScrollScaleAppearance()
        Public Property Visible As Boolean = True
        Public Property Extent As Integer
        Public Property TickmarkStyle As AxisTickStyle
        Public Property TickmarkInterval As Double
        Public Property TickmarkPercentage As Double
        Public Property LineColor As Color = Color.Black
        Public Property LineThickness As Integer = 1
        Public Property LineDrawStyle As LineDrawStyle
        Public Property LineEndCapStyle As Integer
        Public Property RangeType As AxisRangeType
        Public Property RangeMin As Double
        Public Property RangeMax As Double
        Public Property Margin As Object
    End Class

    Public Class AxisAppearance
        Public ReadOnly Property X As New AxisItem()
        Public ReadOnly Property Y As New AxisItem()
        Public ReadOnly Property Z As New AxisItem()
        Public ReadOnly Property X2 As New AxisItem() With {.Visible = False}
        Public ReadOnly Property Y2 As New AxisItem() With {.Visible = False}
        Public ReadOnly Property Z2 As New AxisItem() With {.Visible = False}
        Public Property PE As New PaintElement()
        Public Property BackColor As Color
    End Class

    Public Class SkinAppearance
        Public ReadOnly Property PEs As New PaintElementCollection()
        Public Property ApplyRowWise As Boolean
    End Class

    Public Class PaintElementCollection
        Inherits System.Collections.ObjectModel.Collection(Of PaintElement)
        Public Sub AddRange(items As PaintElement())
            For Each p In items
                Add(p)
            Next
        End Sub
    End Class

    Public Class ColorAppearance
        Public Property ModelStyle As ColorModels
        Public Property AlphaLevel As Byte = 255
        Public Property ColorBegin As Color = Color.SteelBlue
        Public Property ColorEnd As Color = Color.LightSteelBlue
        Public Property Scaling As Integer
        Public ReadOnly Property Skin As New SkinAppearance()
        Public Property CustomPalette As Color()
    End Class

    Public Class BorderAppearance
        Public Property Thickness As Integer = 1
        Public Property CornerRadius As Integer
        Public Property Color As Color = Color.Gray
        Public Property DrawStyle As LineDrawStyle
        Public Property Raised As Boolean
    End Class

    Public Class TooltipsAppearance
        Public Property Font As Font
        Public Property FontColor As Color
        Public Property Format As Integer
        Public Property FormatString As String
        Public Property Display As Integer
        Public Property BackColor As Color
    End Class

    Public Class MarginsAppearance
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Property Left As Integer
        Public Property Right As Integer
    End Class

    Public Class LegendAppearance
        Public Property Visible As Boolean
        Public Property SpanPercentage As Integer = 25
        Public ReadOnly Property Margins As New MarginsAppearance()
        Public Property Location As LegendLocation = LegendLocation.Right
        Public Property Font As Font
        Public Property FontColor As Color = Color.Black
        Public Property BorderThickness As Integer
        Public Property BorderStyle As LineDrawStyle
        Public Property BorderColor As Color
        Public Property AlphaLevel As Byte = 255
        Public Property BackgroundColor As Color
    End Class

    Public Class TitleAppearance
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
        Public Property Font As Font
        Public Property FontColor As Color = Color.Black
        Public Property HorizontalAlign As StringAlignment = StringAlignment.Center
        Public Property VerticalAlign As StringAlignment
        Public Property Extent As Integer
    End Class

    Public Class PieLabelsAppearance
        Public Property Font As Font
        Public Property FontColor As Color = Color.Black
        Public Property LeaderLineColor As Color = Color.Black
        Public Property FormatString As String = "<ITEM_LABEL>"
        Public Property Format As PieLabelFormat = PieLabelFormat.ItemLabel
        Public Property Visible As Boolean = True
    End Class

    Public Class PieChartAppearance
        Public ReadOnly Property Labels As New PieLabelsAppearance()
        Public Property OthersCategoryPercent As Double = 3
        Public Property OthersCategoryText As String = "Other"
        Public Property RadiusFactor As Integer = 90
        Public Property StartAngle As Integer
        Public ReadOnly Property ChartText As New ChartTextCollection()
    End Class

    Public Class SeriesChartAppearance
        Public Property Thickness As Integer = 2
        Public Property SeriesSpacing As Integer = 1
        Public Property ColumnSpacing As Integer
        Public Property DrawStyle As LineDrawStyle
        Public ReadOnly Property ChartText As New ChartTextCollection()
    End Class

End Namespace

Namespace Infragistics.UltraChart.Data

    ''' <summary>Which columns of the bound table the chart takes, and how.</summary>
    Public Class DataAppearance
        Private ReadOnly _include As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly _includeIndex As New Dictionary(Of Integer, Boolean)
        Public Property SwapRowsAndColumns As Boolean
        Public Property UseRowLabelsColumn As Boolean
        Public Property RowLabelsColumn As Integer = -1
        Public Property ZeroAligned As Boolean
        Public Property DataMember As String
        Public Property UseMinMax As Boolean

        Public Sub IncludeColumn(name As String, include As Boolean)
            _include(name) = include
        End Sub
        Public Sub IncludeColumn(index As Integer, include As Boolean)
            _includeIndex(index) = include
        End Sub

        Friend Function Included(col As DataColumn) As Boolean
            Dim v As Boolean
            If _include.TryGetValue(col.ColumnName, v) Then Return v
            If _includeIndex.TryGetValue(col.Ordinal, v) Then Return v
            Return True
        End Function
    End Class

End Namespace

Namespace Infragistics.Win.UltraWinChart

    Public Class UltraChart
        Inherits Control
        Implements ISupportInitialize

        Public Event InvalidDataReceived As ChartDataInvalidEventHandler

        Private _dataSource As Object
        Private _labels As New List(Of String)
        Private _series As New List(Of String)
        Private _values As New List(Of Double())  ' per series, one value a label
        Private _emptyText As String
        Private _emptyStyle As ChartLabelStyle

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Property ChartType As ChartType
        Public ReadOnly Property Axis As New AxisAppearance()
        Public ReadOnly Property ColorModel As New ColorAppearance()
        ''' <summary>
        ''' The border is never drawn in this stub, unlike the real chart.
        ''' </summary>
        Public ReadOnly Property Border As New BorderAppearance()
        ''' <summary>
        ''' This stub shows no tooltips, unlike the real chart, which shows them over data points.
        ''' </summary>
        Public ReadOnly Property Tooltips As New TooltipsAppearance()
        Public ReadOnly Property Legend As New LegendAppearance()
        ''' <summary>
        ''' Only TitleTop is ever drawn here. TitleBottom, TitleLeft and TitleRight are kept but
        ''' ignored, unlike the real chart, which draws all four titles when visible.
        ''' </summary>
        Public ReadOnly Property TitleTop As New TitleAppearance() With {.Visible = False}
        Public ReadOnly Property TitleBottom As New TitleAppearance() With {.Visible = False}
        Public ReadOnly Property TitleLeft As New TitleAppearance() With {.Visible = False}
        Public ReadOnly Property TitleRight As New TitleAppearance() With {.Visible = False}
        ''' <summary>
        ''' Only Labels and StartAngle are read, and they are read here for every pie and doughnut
        ''' type. PieChart3D and DoughnutChart settings, RadiusFactor and the Others category are
        ''' ignored, so small slices are never grouped into an Others slice as the real chart does.
        ''' </summary>
        Public ReadOnly Property PieChart As New PieChartAppearance()
        Public ReadOnly Property PieChart3D As New PieChartAppearance()
        Public ReadOnly Property DoughnutChart As New PieChartAppearance()
        ''' <summary>
        ''' LineChart.Thickness is the only series setting read, and it sets the pen for every line
        ''' and area type. Spacing, DrawStyle and ChartText of all these appearances have no effect
        ''' in this stub.
        ''' </summary>
        Public ReadOnly Property LineChart As New SeriesChartAppearance()
        Public ReadOnly Property SplineChart As New SeriesChartAppearance()
        Public ReadOnly Property ColumnChart As New SeriesChartAppearance()
        Public ReadOnly Property BarChart As New SeriesChartAppearance()
        Public ReadOnly Property AreaChart As New SeriesChartAppearance()
        Public ReadOnly Property Data As New Infragistics.UltraChart.Data.DataAppearance()
        Public Property EmptyChartText As String = ""
        ''' <summary>
        ''' Ignored here. Every 3D chart type is drawn flat with its 2D counterpart, unlike the real
        ''' chart, which renders them in 3D.
        ''' </summary>
        Public Property Transform3D As Object
        Public Property UseOsThemes As Infragistics.Win.DefaultableBoolean

        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
            End Set
        End Property
        Public Property DataMember As String

        ''' <summary>The chart drawn into a bitmap of the control's size.</summary>
        Public ReadOnly Property Image As Image
            Get
                Dim bmp As New Bitmap(Math.Max(1, Width), Math.Max(1, Height))
                Using g = Graphics.FromImage(bmp)
                    Draw(g, New Rectangle(0, 0, bmp.Width, bmp.Height))
                End Using
                Return bmp
            End Get
        End Property

        Public Sub SaveTo(fileName As String, format As Imaging.ImageFormat)
            Using img = Image
                img.Save(fileName, format)
            End Using
        End Sub

        ' ----- data -----
        Private Function ResolveTable() As DataTable
            Dim dv = TryCast(_dataSource, DataView)
            If dv IsNot Nothing Then Return dv.ToTable()
            Dim dt = TryCast(_dataSource, DataTable)
            If dt IsNot Nothing Then Return dt
            Dim ds = TryCast(_dataSource, DataSet)
            If ds IsNot Nothing AndAlso ds.Tables.Count > 0 Then Return If(String.IsNullOrEmpty(DataMember), ds.Tables(0), ds.Tables(DataMember))
            Return Nothing
        End Function

        Private Shared Function IsNumeric(t As Type) As Boolean
            Return t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short) OrElse t Is GetType(Byte) OrElse
                   t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single)
        End Function

        ''' <summary>Reads the bound table into labels and series (each included numeric column a series).</summary>
        Public Sub DataBind()
            _labels.Clear() : _series.Clear() : _values.Clear()
            Dim dt = ResolveTable()
            If dt IsNot Nothing Then
                Dim labelCol As DataColumn = Nothing
                If Data.UseRowLabelsColumn AndAlso Data.RowLabelsColumn >= 0 AndAlso Data.RowLabelsColumn < dt.Columns.Count Then labelCol = dt.Columns(Data.RowLabelsColumn)
                If labelCol Is Nothing Then labelCol = dt.Columns.Cast(Of DataColumn)().FirstOrDefault(Function(c) Data.Included(c) AndAlso Not IsNumeric(c.DataType))
                Dim numeric = dt.Columns.Cast(Of DataColumn)().Where(Function(c) c IsNot labelCol AndAlso Data.Included(c) AndAlso IsNumeric(c.DataType)).ToList()
                For Each r As DataRow In dt.Rows
                    _labels.Add(If(labelCol Is Nothing, (_labels.Count + 1).ToString(), Convert.ToString(r(labelCol))))
                Next
                For Each c In numeric
                    _series.Add(c.ColumnName)
                    _values.Add(dt.Rows.Cast(Of DataRow)().Select(Function(r) If(r.IsNull(c), 0.0, Convert.ToDouble(r(c)))).ToArray())
                Next
                If Data.SwapRowsAndColumns AndAlso _series.Count > 0 Then
                    Dim newValues As New List(Of Double())
                    For i = 0 To _labels.Count - 1
                        Dim idx = i
                        newValues.Add(_values.Select(Function(v) v(idx)).ToArray())
                    Next
                    Dim oldLabels = _labels
                    _labels = _series.ToList()
                    _series = oldLabels
                    _values = newValues
                End If
            End If
            CheckData()
            Invalidate()
        End Sub

        Private Sub CheckData()
            _emptyText = Nothing
            _emptyStyle = Nothing
            Dim any = _values.Any(Function(v) v.Length > 0)
            If IsPie() Then any = _values.Count > 0 AndAlso _values(0).Any(Function(x) x > 0)
            If Not any Then
                Dim e As New ChartDataInvalidEventArgs(If(String.IsNullOrEmpty(EmptyChartText), "No data", EmptyChartText))
                RaiseEvent InvalidDataReceived(Me, e)
                _emptyText = e.Text
                _emptyStyle = e.LabelStyle
            End If
        End Sub

        Private Function IsPie() As Boolean
            Return ChartType = ChartType.PieChart OrElse ChartType = ChartType.PieChart3D OrElse ChartType = ChartType.DoughnutChart OrElse ChartType = ChartType.DoughnutChart3D
        End Function

        ' ----- drawing -----
        Private Function PaletteColor(i As Integer, n As Integer) As Color
            Dim skin = ColorModel.Skin.PEs
            If (ColorModel.ModelStyle = ColorModels.CustomSkin OrElse ColorModel.ModelStyle = ColorModels.OpaqueBlendedSkin) AndAlso skin.Count > 0 Then Return skin(i Mod skin.Count).Fill
            If ColorModel.CustomPalette IsNot Nothing AndAlso ColorModel.CustomPalette.Length > 0 Then Return ColorModel.CustomPalette(i Mod ColorModel.CustomPalette.Length)
            If ColorModel.ModelStyle = ColorModels.CustomLinear OrElse ColorModel.ModelStyle = ColorModels.LinearRange OrElse ColorModel.ModelStyle = ColorModels.LightnessGradient Then
                Dim a = ColorModel.ColorBegin, b = ColorModel.ColorEnd
                Dim t = If(n <= 1, 0.0, i / (n - 1))
                Return Color.FromArgb(CInt(a.R + (CInt(b.R) - a.R) * t), CInt(a.G + (CInt(b.G) - a.G) * t), CInt(a.B + (CInt(b.B) - a.B) * t))
            End If
            Dim basic = {Color.SteelBlue, Color.Orange, Color.ForestGreen, Color.Firebrick, Color.MediumPurple, Color.Goldenrod, Color.Teal, Color.SlateGray, Color.Crimson, Color.OliveDrab}
            Return basic(i Mod basic.Length)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Draw(e.Graphics, ClientRectangle)
        End Sub

        Private Sub Draw(g As Graphics, bounds As Rectangle)
            g.SmoothingMode = SmoothingMode.AntiAlias
            g.Clear(If(BackColor.A = 255, BackColor, Color.White))
            Dim area = bounds
            area.Inflate(-8, -8)
            If TitleTop.Visible AndAlso Not String.IsNullOrEmpty(TitleTop.Text) Then
                Dim f = If(TitleTop.Font, Font)
                Using br As New SolidBrush(TitleTop.FontColor)
                    g.DrawString(TitleTop.Text, f, br, New RectangleF(area.X, area.Y, area.Width, f.Height + 4), New StringFormat() With {.Alignment = TitleTop.HorizontalAlign})
                    area.Y += CInt(f.Height) + 4 : area.Height -= CInt(f.Height) + 4
                End Using
            End If
            If _emptyText IsNot Nothing Then
                Dim st = If(_emptyStyle, New ChartLabelStyle())
                Dim f = If(st.Font, Font)
                Using br As New SolidBrush(st.FontColor)
                    g.DrawString(_emptyText, f, br, area, New StringFormat() With {.Alignment = st.HorizontalAlign, .LineAlignment = st.VerticalAlign})
                End Using
                Return
            End If
            If _values.Count = 0 OrElse area.Width < 10 OrElse area.Height < 10 Then Return
            If Legend.Visible Then
                Dim lw = area.Width * Math.Max(10, Math.Min(50, Legend.SpanPercentage)) \ 100
                Dim items = If(IsPie(), _labels, _series)
                Using br As New SolidBrush(Legend.FontColor)
                    For i = 0 To items.Count - 1
                        Dim y = area.Y + i * (Font.Height + 4)
                        Using cb As New SolidBrush(PaletteColor(i, items.Count))
                            g.FillRectangle(cb, area.Right - lw, y + 2, 10, 10)
                        End Using
                        g.DrawString(items(i), If(Legend.Font, Font), br, area.Right - lw + 14, y)
                    Next
                End Using
                area.Width -= lw + 8
            End If
            If IsPie() Then DrawPie(g, area) Else DrawSeries(g, area)
        End Sub

        Private Sub DrawPie(g As Graphics, area As Rectangle)
            Dim values = _values(0)
            Dim total = values.Where(Function(v) v > 0).Sum()
            If total <= 0 Then Return
            Dim d = Math.Min(area.Width, area.Height) - 40
            If d < 10 Then Return
            Dim rect As New Rectangle(area.X + (area.Width - d) \ 2, area.Y + (area.Height - d) \ 2, d, d)
            Dim angle As Single = PieChart.StartAngle
            Dim lf = If(PieChart.Labels.Font, Font)
            For i = 0 To values.Length - 1
                If values(i) <= 0 Then Continue For
                Dim sweep = CSng(values(i) / total * 360)
                Using br As New SolidBrush(PaletteColor(i, values.Length))
                    g.FillPie(br, rect, angle, sweep)
                End Using
                g.DrawPie(Pens.White, rect, angle, sweep)
                If PieChart.Labels.Visible Then
                    Dim mid = (angle + sweep / 2) * Math.PI / 180
                    Dim r = d / 2 + 12
                    Dim cx = rect.X + d / 2 + Math.Cos(mid) * r
                    Dim cy = rect.Y + d / 2 + Math.Sin(mid) * r
                    Dim text = PieLabel(i, values(i), total)
                    Using br As New SolidBrush(PieChart.Labels.FontColor)
                        Dim sz = g.MeasureString(text, lf)
                        g.DrawString(text, lf, br, CSng(cx - If(Math.Cos(mid) < 0, sz.Width, 0)), CSng(cy - sz.Height / 2))
                    End Using
                End If
                angle += sweep
            Next
            If ChartType = ChartType.DoughnutChart OrElse ChartType = ChartType.DoughnutChart3D Then
                Dim hole = rect
                hole.Inflate(-d \ 4, -d \ 4)
                Using br As New SolidBrush(If(BackColor.A = 255, BackColor, Color.White))
                    g.FillEllipse(br, hole)
                End Using
            End If
        End Sub

        Private Function PieLabel(i As Integer, v As Double, total As Double) As String
            Dim label = If(i < _labels.Count, _labels(i), "")
            Dim pct = (v / total * 100).ToString("0.##") & "%"
            Select Case PieChart.Labels.Format
                Case PieLabelFormat.ItemLabelWithPercent : Return label & " " & pct
                Case PieLabelFormat.LabelWithValueAndPercent : Return label & " " & v.ToString("N2") & " (" & pct & ")"
                Case PieLabelFormat.Percent : Return pct
                Case PieLabelFormat.Value : Return v.ToString("N2")
                Case PieLabelFormat.None : Return ""
            End Select
            ' Only these four tokens are replaced. Any other token in the format string stays in
            ' the label as literal text.
            Dim s = If(PieChart.Labels.FormatString, "<ITEM_LABEL>")
            Return s.Replace("<ITEM_LABEL>", label).Replace("<PERCENT_VALUE:#0.00>", pct).Replace("<DATA_VALUE:#0.00>", v.ToString("0.00")).Replace("<DATA_VALUE>", v.ToString())
        End Function

        Private Sub DrawSeries(g As Graphics, area As Rectangle)
            Dim all = _values.SelectMany(Function(v) v).ToList()
            If all.Count = 0 Then Return
            Dim max = Math.Max(0, all.Max()), min = Math.Min(0, all.Min())
            If max = min Then max = min + 1
            Dim horizontal = ChartType = ChartType.BarChart OrElse ChartType = ChartType.StackBarChart OrElse ChartType = ChartType.BarChart3D
            Dim plot = area
            plot.X += 50 : plot.Width -= 50 : plot.Height -= 20
            If plot.Width < 10 OrElse plot.Height < 10 Then Return
            Dim xf = If(Axis.X.Labels.Font, Font)
            g.DrawRectangle(Pens.Gray, plot)
            ' value grid and labels
            For k = 0 To 4
                Dim v = min + (max - min) * k / 4
                ' A format string containing "<" is a token pattern in the real chart. Here it
                ' falls back to N0 instead of being expanded.
                Dim text = v.ToString(If(String.IsNullOrEmpty(Axis.Y.Labels.ItemFormatString) OrElse Axis.Y.Labels.ItemFormatString.Contains("<"), "N0", Axis.Y.Labels.ItemFormatString))
                If horizontal Then
                    Dim x = plot.X + CSng(plot.Width * k / 4)
                    g.DrawLine(Pens.Gainsboro, x, plot.Y, x, plot.Bottom)
                    g.DrawString(text, xf, Brushes.Black, x - 10, plot.Bottom + 2)
                Else
                    Dim y = plot.Bottom - CSng(plot.Height * k / 4)
                    g.DrawLine(Pens.Gainsboro, plot.X, y, plot.Right, y)
                    g.DrawString(text, xf, Brushes.Black, area.X, y - xf.Height / 2)
                End If
            Next
            Dim n = _labels.Count
            If n = 0 Then Return
            Dim slot = If(horizontal, plot.Height, plot.Width) / CSng(n)
            Dim s = _values.Count
            For si = 0 To s - 1
                Dim col = PaletteColor(si, s)
                Dim pts As New List(Of PointF)
                For i = 0 To n - 1
                    Dim v = _values(si)(i)
                    Dim frac = CSng((v - min) / (max - min)), zero = CSng((0 - min) / (max - min))
                    ' StackColumnChart and StackBarChart take the column or bar branch below, so
                    ' their series are drawn side by side rather than stacked as in the real
                    ' chart. ScatterChart is drawn as columns. SplineChart is joined with straight
                    ' segments rather than a curve.
                    If ChartType = ChartType.LineChart OrElse ChartType = ChartType.AreaChart OrElse ChartType = ChartType.HorizontalAreaChart OrElse ChartType = ChartType.SplineChart OrElse ChartType = ChartType.LineChart3D OrElse ChartType = ChartType.AreaChart3D Then
                        pts.Add(New PointF(plot.X + slot * (i + 0.5F), plot.Bottom - plot.Height * frac))
                    ElseIf horizontal Then
                        Dim bh = slot * 0.8F / s
                        Dim y = plot.Y + slot * i + slot * 0.1F + bh * si
                        Dim x0 = plot.X + plot.Width * Math.Min(frac, zero), x1 = plot.X + plot.Width * Math.Max(frac, zero)
                        Using br As New SolidBrush(col)
                            g.FillRectangle(br, x0, y, Math.Max(1, x1 - x0), bh)
                        End Using
                    Else
                        Dim bw = slot * 0.8F / s
                        Dim x = plot.X + slot * i + slot * 0.1F + bw * si
                        Dim y0 = plot.Bottom - plot.Height * Math.Max(frac, zero), y1 = plot.Bottom - plot.Height * Math.Min(frac, zero)
                        Using br As New SolidBrush(col)
                            g.FillRectangle(br, x, y0, bw, Math.Max(1, y1 - y0))
                        End Using
                    End If
                Next
                If pts.Count > 1 Then
                    If ChartType = ChartType.AreaChart OrElse ChartType = ChartType.HorizontalAreaChart OrElse ChartType = ChartType.AreaChart3D Then
                        Dim poly = New List(Of PointF)(pts)
                        poly.Add(New PointF(pts.Last().X, plot.Bottom))
                        poly.Add(New PointF(pts.First().X, plot.Bottom))
                        Using br As New SolidBrush(Color.FromArgb(ColorModel.AlphaLevel, col))
                            g.FillPolygon(br, poly.ToArray())
                        End Using
                    End If
                    Using p As New Pen(col, Math.Max(1, LineChart.Thickness))
                        g.DrawLines(p, pts.ToArray())
                    End Using
                End If
            Next
            If Axis.X.Labels.Visible Then
                For i = 0 To n - 1
                    Dim text = _labels(i)
                    If horizontal Then
                        g.DrawString(text, xf, Brushes.Black, New RectangleF(area.X, plot.Y + slot * i, 48, slot))
                    Else
                        g.DrawString(text, xf, Brushes.Black, New RectangleF(plot.X + slot * i, plot.Bottom + 2, slot, 18))
                    End If
                Next
            End If
        End Sub

        ''' <summary>
        ''' BeginInit and EndInit do nothing in this stub, so settings made between them take effect
        ''' at once.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
