' ===== Stand-in for Infragistics (Infragistics.UltraChart settings): a plain stand-in written from the suite's callers =====
' The chart's look settings, kept as set; the chart draws its data with the plain ones.
Imports System.Drawing

Namespace Infragistics.UltraChart.Shared.Styles

    Public Enum ChartType
        ColumnChart = 0
        BarChart = 1
        AreaChart = 2
        LineChart = 3
        PieChart = 4
        PieChart3D = 5
        DoughnutChart = 6
        DoughnutChart3D = 7
        HorizontalAreaChart = 8
        StackColumnChart = 9
        StackBarChart = 10
        ColumnChart3D = 11
        BarChart3D = 12
        LineChart3D = 13
        AreaChart3D = 14
        ScatterChart = 15
        SplineChart = 16
    End Enum

    Public Enum LineDrawStyle
        Solid = 0
        Dash = 1
        Dot = 2
        DashDot = 3
        DashDotDot = 4
    End Enum

    Public Enum TextOrientation
        Horizontal = 0
        VerticalLeftFacing = 1
        VerticalRightFacing = 2
        HorizontalLeftFacing = 3
        Custom = 4
    End Enum

    Public Enum AxisLabelLayoutBehaviors
        None = 0
        Auto = 1
        UseCollection = 2
    End Enum

    Public Enum PaintElementType
        None = 0
        SolidFill = 1
        Gradient = 2
        Hatch = 3
        Image = 4
        Texture = 5
        CustomLinear = 6
        CustomRadial = 7
    End Enum

    Public Enum GradientStyle
        None = 0
        Horizontal = 1
        Vertical = 2
        ForwardDiagonal = 3
        BackwardDiagonal = 4
        Circular = 5
        Elliptical = 6
        Center = 7
        DiagonalLeft = 8
        DiagonalRight = 9
        InverseLight = 10
    End Enum

    Public Enum ColorModels
        LinearRange = 0
        CustomLinear = 1
        CustomSkin = 2
        CustomRandom = 3
        DarkLightCustom = 4
        Default6 = 5
        LightnessGradient = 6
        OpaqueBlendedSkin = 7
        PureRandom = 8
        PureColors = 9
        Office2007Style = 10
    End Enum

    Public Enum AxisTickStyle
        Smart = 0
        DataInterval = 1
        Percentage = 2
        LeftOutside = 3
    End Enum

    Public Enum AxisRangeType
        Automatic = 0
        Custom = 1
    End Enum

    Public Enum AxisSeriesLabelFormat
        None = 0
        Text = 1
        Custom = 2
    End Enum

    Public Enum PieLabelFormat
        None = 0
        ItemLabel = 1
        Percent = 2
        Value = 3
        ItemLabelWithPercent = 4
        LabelWithValueAndPercent = 5
        Custom = 6
    End Enum

    Public Enum LegendLocation
        Top = 0
        Bottom = 1
        Left = 2
        Right = 3
    End Enum

    Public Enum AxisItemLabelFormat
        None = 0
        ItemLabel = 1
        DataValue = 2
        Custom = 3
    End Enum

End Namespace

Namespace Infragistics.UltraChart.Resources.Appearance

    ''' <summary>How an element of the chart is filled.</summary>
    Public Class PaintElement
        Public Sub New()
        End Sub
        Public Sub New(fill As Color)
            Me.Fill = fill
            ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.SolidFill
        End Sub
        ''' <summary>
        ''' Only Fill is read when this stub draws. Gradients, hatches, opacity, strokes and Fill2
        ''' set here have no effect, unlike Infragistics, whose chart paints elements with them.
        ''' </summary>
        Public Property ElementType As Infragistics.UltraChart.Shared.Styles.PaintElementType
        Public Property Fill As Color
        Public Property FillStopColor As Color
        Public Property FillGradientStyle As Infragistics.UltraChart.Shared.Styles.GradientStyle
        Public Property FillOpacity As Byte = 255
        Public Property Stroke As Color
        Public Property StrokeWidth As Integer = 1
        Public Property Fill2 As Color
    End Class

    ''' <summary>A text put on the chart's data points.</summary>
    Public Class ChartTextAppearance
        Public Property Column As Integer = -2
        Public Property Row As Integer = -2
        Public Property ItemFormatString As String
        Public Property Visible As Boolean
        Public Property ChartTextFont As Font
        Public Property FontColor As Color
        Public Property HorizontalAlign As StringAlignment
        Public Property VerticalAlign As StringAlignment
        Public Property ClipText As Boolean
    End Class

    Public Class ChartTextCollection
        Inherits System.Collections.ObjectModel.Collection(Of ChartTextAppearance)
    End Class

End Namespace

Namespace Infragistics.UltraChart.Shared.Events

    ''' <summary>
    ''' Apart from Font, FontColor and the two alignments, this stub ignores these settings when it
    ''' draws the no-data text, so FontSizeBestFit and Orientation have no effect.
    ''' </summary>
    Public Class ChartLabelStyle
        Public Property Font As Font
        Public Property FontColor As Color = Color.Black
        Public Property FontSizeBestFit As Boolean
        Public Property HorizontalAlign As StringAlignment = StringAlignment.Center
        Public Property VerticalAlign As StringAlignment = StringAlignment.Center
        Public Property Orientation As Infragistics.UltraChart.Shared.Styles.TextOrientation
    End Class

    ''' <summary>Raised when the chart has no data it can draw: the text shown instead, and its style.</summary>
    Public Class ChartDataInvalidEventArgs
        Inherits EventArgs
        Public Property Text As String
        Public ReadOnly Property LabelStyle As New ChartLabelStyle()
        Public Property Handled As Boolean
        Public Sub New(text As String)
            Me.Text = text
        End Sub
    End Class

    Public Delegate Sub ChartDataInvalidEventHandler(sender As Object, e As ChartDataInvalidEventArgs)

End Namespace
