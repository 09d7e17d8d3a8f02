' Renders a DataTable's data as a column, pie, bar or line chart image, using a single UltraChart
' that lives as long as the class instance. Each public GetReport method sets the size and chart
' type, then binds the rows of the DataView. It hides every column of the DataTable and shows
' again only the label and value columns, then sets the label formats and calls the shared and
' type-specific styling helpers. Last, it returns a copy of the rendered image. The chart object
' keeps its settings between calls, so each type-specific helper sets again every property, such
' as SwapRowsAndColumns or Legend.Visible, that another chart type changes.
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Public Class cls_rest_REPORT_CHART_IMAGE
    ''' <summary>
    ''' This chart is reused by every GetReport call on the same instance. Any property that a call
    ''' leaves unset keeps the value from the previous call.
    ''' </summary>
    Private MyUltraChart As New Infragistics.Win.UltraWinChart.UltraChart

    ''' <summary>
    ''' The columns are looked up by name in inDTable, while the rows come from inDTView. The view
    ''' is therefore expected to expose the same columns as the table.
    ''' </summary>
    Public Function GetReport_COLUMN(ByVal ImgWidth As Integer, _
                                     ByVal ImgHeigth As Integer, _
                                     ByVal inDTable As DataTable, _
                                     ByVal inDTView As DataView, _
                                     ByVal NameColumn As String, _
                                     ByVal ValueColumn As String, _
                                     ByVal FormatString As String) As Image

        Me.MyUltraChart.Width = ImgWidth
        Me.MyUltraChart.Height = ImgHeigth

        Me.MyUltraChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart

        ' Binding happens before the column filtering below, because IncludeColumn acts on the
        ' data that was just bound.
        MyUltraChart.DataSource = inDTView
        MyUltraChart.DataBind()

        Dim i As Integer

        ' Every column is excluded first, so any columns beyond the name and value columns do not
        ' become extra series.
        For i = 0 To inDTable.Columns.Count - 1
            MyUltraChart.Data.IncludeColumn(inDTable.Columns(i).ColumnName, False)
        Next

        MyUltraChart.Data.IncludeColumn(NameColumn, True)
        MyUltraChart.Data.IncludeColumn(ValueColumn, True)
        ' The row-label index is the column's position in the full table. For example, with
        ' columns Name, Qty and Amount and NameColumn "Name", the index is 0. A name that is not
        ' found gives -1.
        MyUltraChart.Data.RowLabelsColumn = inDTable.Columns.IndexOf(NameColumn)
        MyUltraChart.Data.UseRowLabelsColumn = True

        ' With the series-label format set to None, each X label shows only the series label taken
        ' from the row-label column, and FormatString controls only the value axis.
        MyUltraChart.Axis.X.Labels.SeriesLabels.Format = Infragistics.UltraChart.Shared.Styles.AxisSeriesLabelFormat.None
        MyUltraChart.Axis.X.Labels.ItemFormatString = "<SERIES_LABEL>"
        MyUltraChart.Axis.Y.Labels.ItemFormatString = FormatString
        ' Clears any chart-text entries left on the shared chart from an earlier call.
        Me.MyUltraChart.ColumnChart.ChartText.Clear()

        ' Styling is applied after the data is bound and before Image is read, so the image
        ' reflects these settings.
        Call DefaultProperties_Chart_COLUMN()
        Call DefaultProperties_Chart_R_E_S_T()
        ' A clone is returned so that the caller's image does not depend on the chart object,
        ' which later calls redraw.
        Return DirectCast(Me.MyUltraChart.Image.Clone(), Image)
    End Function

    Public Function GetReport_PIE(ByVal ImgWidth As Integer, _
                                     ByVal ImgHeigth As Integer, _
                                     ByVal inDTable As DataTable, _
                                     ByVal inDTView As DataView, _
                                     ByVal NameColumn As String, _
                                     ByVal ValueColumn As String, _
                                     ByVal FormatString As String) As Image

        Me.MyUltraChart.Width = ImgWidth
        Me.MyUltraChart.Height = ImgHeigth

        Me.MyUltraChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart

        MyUltraChart.DataSource = inDTView
        MyUltraChart.DataBind()

        Dim i As Integer

        For i = 0 To inDTable.Columns.Count - 1
            MyUltraChart.Data.IncludeColumn(inDTable.Columns(i).ColumnName, False)
        Next

        MyUltraChart.Data.IncludeColumn(NameColumn, True)
        MyUltraChart.Data.IncludeColumn(ValueColumn, True)
        ' Setting this to 0 keeps small slices from being merged into a combined "others" slice,
        ' so each row gets its own slice.
        MyUltraChart.PieChart.OthersCategoryPercent = 0
        MyUltraChart.Data.RowLabelsColumn = inDTable.Columns.IndexOf(NameColumn)
        MyUltraChart.Data.UseRowLabelsColumn = True

        MyUltraChart.PieChart.Labels.Format = Infragistics.UltraChart.Shared.Styles.PieLabelFormat.ItemLabelWithPercent
        ' The caller's format string is shown in parentheses on a second line under each slice's
        ' item label.
        MyUltraChart.PieChart.Labels.FormatString = "<ITEM_LABEL>" & vbCrLf & "(" & FormatString & ")"
        MyUltraChart.PieChart.Labels.Font = New Font("Tahoma", 12)
        Call DefaultProperties_Chart_R_E_S_T()
        Call DefaultProperties_Chart_PIE()
        Return DirectCast(Me.MyUltraChart.Image.Clone(), Image)
    End Function

    Public Function GetReport_BAR(ByVal ImgWidth As Integer, _
                                     ByVal ImgHeigth As Integer, _
                                     ByVal inDTable As DataTable, _
                                     ByVal inDTView As DataView, _
                                     ByVal NameColumn As String, _
                                     ByVal ValueColumn As String, _
                                     ByVal X_FormatString As String, _
                                     ByVal Y_FormatString As String) As Image

        Me.MyUltraChart.Width = ImgWidth
        Me.MyUltraChart.Height = ImgHeigth

        Me.MyUltraChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.BarChart

        MyUltraChart.DataSource = inDTView
        MyUltraChart.DataBind()

        Dim i As Integer

        For i = 0 To inDTable.Columns.Count - 1
            MyUltraChart.Data.IncludeColumn(inDTable.Columns(i).ColumnName, False)
        Next

        MyUltraChart.Data.IncludeColumn(NameColumn, True)
        MyUltraChart.Data.IncludeColumn(ValueColumn, True)
        MyUltraChart.Data.RowLabelsColumn = inDTable.Columns.IndexOf(NameColumn)
        MyUltraChart.Data.UseRowLabelsColumn = True


        ' In the bar chart the series labels are placed on the Y axis and made visible, so each
        ' bar is labeled with its row-label value.
        MyUltraChart.Axis.Y.Labels.SeriesLabels.Format = Infragistics.UltraChart.Shared.Styles.AxisSeriesLabelFormat.None
        MyUltraChart.Axis.Y.Labels.SeriesLabels.Visible = True

        ' The two format strings are applied crosswise: X_FormatString goes to the Y-axis labels
        ' and Y_FormatString goes to the X-axis labels.
        MyUltraChart.Axis.Y.Labels.ItemFormatString = X_FormatString
        MyUltraChart.Axis.X.Labels.ItemFormatString = Y_FormatString

        Call DefaultProperties_Chart_R_E_S_T()
        Call DefaultProperties_Chart_BAR()
        Return DirectCast(Me.MyUltraChart.Image.Clone(), Image)
    End Function

    Public Function GetReport_LINE(ByVal ImgWidth As Integer, _
                                  ByVal ImgHeigth As Integer, _
                                  ByVal inDTable As DataTable, _
                                  ByVal inDTView As DataView, _
                                  ByVal TimeColumn As String, _
                                  ByVal ValueColumn As String, _
                                  ByVal X_FormatString As String, _
                                  ByVal Y_FormatString As String) As Image

        Me.MyUltraChart.Width = ImgWidth
        Me.MyUltraChart.Height = ImgHeigth

        Me.MyUltraChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart

        MyUltraChart.DataSource = inDTView
        MyUltraChart.DataBind()

        Dim i As Integer

        For i = 0 To inDTable.Columns.Count - 1
            MyUltraChart.Data.IncludeColumn(inDTable.Columns(i).ColumnName, False)
        Next
        ' Only ValueColumn is included here. TimeColumn supplies the row labels through its index
        ' instead of being plotted.
        MyUltraChart.Data.IncludeColumn(ValueColumn, True)
        MyUltraChart.Data.UseRowLabelsColumn = True

        MyUltraChart.Data.RowLabelsColumn = inDTable.Columns.IndexOf(TimeColumn)

        MyUltraChart.Axis.X.Labels.ItemFormatString = X_FormatString
        MyUltraChart.Axis.Y.Labels.ItemFormatString = Y_FormatString
        ' The line is drawn 3 units thick, and chart text is cleared so that entries from earlier
        ' calls are not carried over.
        MyUltraChart.LineChart.Thickness = 3
        MyUltraChart.LineChart.ChartText.Clear()

        Call DefaultProperties_Chart_R_E_S_T()
        Call DefaultProperties_Chart_LINE()
        Return DirectCast(Me.MyUltraChart.Image.Clone(), Image)
    End Function

    ''' <summary>
    ''' Sets the column chart's look: a linear color ramp from steel blue to maroon, white
    ''' background, black axes, light gray grid lines, and a legend on the right.
    ''' </summary>
    Private Sub DefaultProperties_Chart_COLUMN()
        Try
            ' Set to False explicitly because the line helper sets it to True on this same shared
            ' chart.
            MyUltraChart.Data.SwapRowsAndColumns = False

            ' CustomLinear spreads the colors between ColorBegin and ColorEnd across the data
            ' items.
            MyUltraChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
            MyUltraChart.ColorModel.ColorBegin = Color.SteelBlue
            MyUltraChart.ColorModel.ColorEnd = Color.Maroon

            MyUltraChart.BackColor = Color.White
            MyUltraChart.Border.Color = Color.White


            MyUltraChart.ColorModel.AlphaLevel = 255
            MyUltraChart.Axis.Y.Visible = True
            MyUltraChart.Axis.Y.Visible = True
            MyUltraChart.Axis.Y.Labels.Visible = True
            MyUltraChart.Axis.Y.Labels.Visible = True
            MyUltraChart.Axis.Y.MajorGridLines.Visible = True
            MyUltraChart.Axis.Y.MajorGridLines.Visible = True


            MyUltraChart.Axis.X.LineColor = Color.Black
            MyUltraChart.Axis.Y.LineColor = Color.Black


            MyUltraChart.Axis.X.MajorGridLines.Color = Color.LightGray
            MyUltraChart.Axis.Y.MajorGridLines.Color = Color.LightGray

            MyUltraChart.Axis.X.Labels.FontColor = Color.Black
            MyUltraChart.Axis.Y.Labels.FontColor = Color.Black

            ' Axis extents reserve space for the axis labels, 70 on X and 80 on Y. Every chart
            ' type except the pie uses these same values.
            MyUltraChart.Axis.X.Extent = 70
            MyUltraChart.Axis.Y.Extent = 80

            ' Category labels on the X axis are turned to read vertically, which lets long names
            ' fit under narrow columns.
            MyUltraChart.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto ' rotate labels
            MyUltraChart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing 'align the text vertical
            MyUltraChart.Axis.X.Labels.LabelStyle.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing 'align the text vertical
            MyUltraChart.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            MyUltraChart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
            MyUltraChart.Axis.Y.Labels.VerticalAlign = StringAlignment.Near
            MyUltraChart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Custom 'rotate the text 
            MyUltraChart.Axis.Y.Labels.LabelStyle.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Custom 'rotate the text 

            MyUltraChart.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
            MyUltraChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            ' This is the only chart type that shows the legend. The bar, line and pie helpers
            ' hide it again, so a later call of another type does not inherit it.
            MyUltraChart.Legend.Visible = True
            MyUltraChart.Legend.Margins.Bottom = 0
            MyUltraChart.Legend.Margins.Right = 0
            MyUltraChart.Legend.Margins.Left = 0
            MyUltraChart.Legend.Margins.Top = 0

            MyUltraChart.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Right
            ' The legend takes 9 percent of the chart's width on the right, with zero margins and
            ' a transparent background.
            MyUltraChart.Legend.SpanPercentage = 9

            MyUltraChart.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
            MyUltraChart.Legend.BorderThickness = 1
            MyUltraChart.Legend.AlphaLevel = 0
            MyUltraChart.Legend.BorderColor = Color.Black

            MyUltraChart.Legend.FontColor = Color.Black

        Catch ex As Exception
            mod_log_ErrorFileWrite("45540000404" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the bar chart's look, using the same color ramp as the column chart, with angled X
    ''' labels and no legend.
    ''' </summary>
    Private Sub DefaultProperties_Chart_BAR()
        Try
            MyUltraChart.Data.SwapRowsAndColumns = False

            MyUltraChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
            MyUltraChart.ColorModel.ColorBegin = Color.SteelBlue
            MyUltraChart.ColorModel.ColorEnd = Color.Maroon

            MyUltraChart.BackColor = Color.White
            MyUltraChart.Border.Color = Color.LightGray


            MyUltraChart.ColorModel.AlphaLevel = 255
            MyUltraChart.Axis.Y.Visible = True
            MyUltraChart.Axis.Y.Visible = True
            MyUltraChart.Axis.Y.Labels.Visible = True
            MyUltraChart.Axis.Y.Labels.Visible = True
            MyUltraChart.Axis.Y.MajorGridLines.Visible = True
            MyUltraChart.Axis.Y.MajorGridLines.Visible = True


            MyUltraChart.Axis.X.LineColor = Color.Black
            MyUltraChart.Axis.Y.LineColor = Color.Black


            MyUltraChart.Axis.X.MajorGridLines.Color = Color.LightGray
            MyUltraChart.Axis.Y.MajorGridLines.Color = Color.LightGray

            MyUltraChart.Axis.X.Labels.FontColor = Color.Black
            MyUltraChart.Axis.Y.Labels.FontColor = Color.Black

            ' This later assignment overrides the light gray set above, so the bar chart's border
            ' ends up white.
            MyUltraChart.Border.Color = Color.White

            MyUltraChart.Axis.X.Extent = 70
            MyUltraChart.Axis.Y.Extent = 80


            MyUltraChart.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto ' rotate labels
            MyUltraChart.Axis.X.Labels.VerticalAlign = StringAlignment.Near
            MyUltraChart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
            MyUltraChart.Axis.X.Labels.LabelStyle.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
            ' The X-axis value labels get a rotation angle of -55.
            MyUltraChart.Axis.X.Labels.LabelStyle.RotationAngle = -55

            MyUltraChart.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
            MyUltraChart.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            MyUltraChart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
            MyUltraChart.Axis.Y.Labels.VerticalAlign = StringAlignment.Center
            MyUltraChart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Custom 'rotate the text 
            MyUltraChart.Axis.Y.Labels.LabelStyle.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Custom 'rotate the text 

            MyUltraChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            MyUltraChart.Legend.Visible = False
        Catch ex As Exception

            mod_log_ErrorFileWrite("2355000" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the line chart's look: a single maroon line on white, no legend, and angled labels on
    ''' both axes.
    ''' </summary>
    Private Sub DefaultProperties_Chart_LINE()
        Try
            ' Swapping rows and columns makes the single included value column plot as one line
            ' across the rows, instead of one series per row.
            MyUltraChart.Data.SwapRowsAndColumns = True

            ' PureColors with only ColorBegin set draws the line in maroon.
            MyUltraChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.PureColors
            MyUltraChart.ColorModel.ColorBegin = Color.Maroon

            MyUltraChart.BackColor = Color.White
            MyUltraChart.Border.Color = Color.White


            MyUltraChart.ColorModel.AlphaLevel = 255 'độ mờ
            MyUltraChart.Legend.Visible = False

            MyUltraChart.Axis.Y.Visible = True
            MyUltraChart.Axis.Y.Visible = True
            MyUltraChart.Axis.Y.Labels.Visible = True
            MyUltraChart.Axis.Y.Labels.Visible = True
            MyUltraChart.Axis.Y.MajorGridLines.Visible = True
            MyUltraChart.Axis.Y.MajorGridLines.Visible = True


            MyUltraChart.Axis.X.LineColor = Color.Black
            MyUltraChart.Axis.Y.LineColor = Color.Black


            MyUltraChart.Axis.X.MajorGridLines.Color = Color.LightGray
            MyUltraChart.Axis.Y.MajorGridLines.Color = Color.LightGray

            MyUltraChart.Axis.X.Labels.FontColor = Color.Black
            MyUltraChart.Axis.Y.Labels.FontColor = Color.Black

            MyUltraChart.Axis.X.Extent = 70
            MyUltraChart.Axis.Y.Extent = 80


            ' Automatic label layout is turned off on the X axis, so the time labels use exactly
            ' the orientation and angle set below.
            MyUltraChart.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
            MyUltraChart.Axis.X.Labels.VerticalAlign = StringAlignment.Near
            MyUltraChart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
            MyUltraChart.Axis.X.Labels.LabelStyle.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing
            MyUltraChart.Axis.X.Labels.LabelStyle.RotationAngle = -55

            MyUltraChart.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
            MyUltraChart.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            MyUltraChart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
            MyUltraChart.Axis.Y.Labels.VerticalAlign = StringAlignment.Near
            MyUltraChart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing 'rotate the text 
            MyUltraChart.Axis.Y.Labels.LabelStyle.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalRightFacing 'rotate the text 
            MyUltraChart.Axis.Y.Labels.LabelStyle.RotationAngle = 22

            MyUltraChart.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
            MyUltraChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic
        Catch ex As Exception
            mod_log_ErrorFileWrite("2355001" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the pie chart's colors and label styling and hides the legend, since each slice is
    ''' already labeled with its item label.
    ''' </summary>
    Private Sub DefaultProperties_Chart_PIE()
        Try
            MyUltraChart.Data.SwapRowsAndColumns = False

            ' PureColors is used here, unlike the linear ramp of the column and bar charts.
            MyUltraChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.PureColors
            MyUltraChart.ColorModel.ColorBegin = Color.LightSteelBlue
            MyUltraChart.ColorModel.ColorEnd = Color.Maroon

            MyUltraChart.BackColor = Color.White
            MyUltraChart.Border.Color = Color.White

            MyUltraChart.ColorModel.AlphaLevel = 255
            MyUltraChart.Legend.Visible = False

            MyUltraChart.PieChart.Labels.FontColor = Color.Black
            MyUltraChart.PieChart.Labels.LeaderLineColor = Color.Black


        Catch ex As Exception
            mod_log_ErrorFileWrite("2355002" & vbCrLf & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies settings common to all four chart types: scroll bars and titles are hidden and any
    ''' background image is removed. These properties are not touched by the type-specific helpers,
    ''' so the order of the two helper calls does not affect the result.
    ''' </summary>
    Private Sub DefaultProperties_Chart_R_E_S_T()
        Try
            MyUltraChart.Axis.X.ScrollScale.Visible = False
            MyUltraChart.Axis.Y.ScrollScale.Visible = False

            Me.MyUltraChart.TitleTop.Visible = False
            Me.MyUltraChart.TitleBottom.Visible = False


            Me.MyUltraChart.BackgroundImage = Nothing
        Catch ex As Exception
            ' As in the other helpers, a failure is logged and the chart is still rendered, with
            ' whatever styling was applied before the error.
            mod_log_ErrorFileWrite("2355003" & vbCrLf & ex.ToString)
        End Try
    End Sub
End Class
