' Applies a shared visual skin to WinForms and Infragistics controls by copying colors from the
' global skin objects ObjSkin_FORMS and ObjSkin_UC onto the control passed in, sometimes adding
' fixed fonts, layout flags, or a button style chosen by
' mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex. The chart routines bind data and hide
' every column except the name and value columns. The column and line setups also build one chart
' text per view row and finish by calling their matching _VIEW routine, which switches text
' visibility, axis labels, extents and alpha. SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT
' rewrites those texts afterwards, so it depends on the setup having run first. Every routine
' catches any exception and passes a numeric code plus the exception text to
' mod_log_ErrorFileWrite. A failure part way through therefore leaves the control partly styled
' and raises nothing to the caller.
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.UltraChart.Core.Render
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Data
Imports Infragistics.Win.UltraWinDataSource
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc


''' <summary>
''' A standard module, so every routine is shared and is called directly by name. The parameters are
''' ByRef, but the routines only set properties on the object they receive and never reassign the
''' caller's variable.
''' </summary>
Module mod_GUI_MAIN

#Region "CHARTS_050_ULTRA_CHART_COLUMN"
    ''' <summary>
    ''' Configures a column chart with one column per row of inDView. Each column is labelled from
    ''' NameColumn and sized from ValueColumn. Column positions are looked up in inDTable while the
    ''' data itself comes from inDView, so the view is expected to expose the same column order as
    ''' the table. The routine ends in CHART_AND_ASIX_TEXT view mode.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRACHART_COLUMN(ByRef inChart As UltraChart, inDTable As DataTable, inDView As DataView, NameColumn As String, ValueColumn As String, ValueFormatString As String)
        Try
            'CHART TYPE
            inChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart
            ' The view is bound and DataBind is called before the IncludeColumn calls, so the
            ' chart's Data object already knows the column names that follow.
            inChart.DataSource = inDView
            inChart.DataBind()

            'SETS OF CLUMNS
            Dim ColCount As Integer
            ' Every column of the table is first excluded, so after the next two lines only the
            ' name and value columns are charted. A table with zero columns skips this loop.
            For ColCount = 0 To inDTable.Columns.Count - 1
                inChart.Data.IncludeColumn(inDTable.Columns.Item(ColCount).ColumnName, False)
            Next
            ' The name column is included as well as the value column, and it is also named as the
            ' row labels column below, which is where the X-axis series labels get their text.
            inChart.Data.IncludeColumn(NameColumn, True)
            inChart.Data.IncludeColumn(ValueColumn, True)

            ' RowLabelsColumn takes a column ordinal, not a name. For example, with table columns
            ' (Id, Name, Total) and NameColumn "Name", IndexOf returns 1.
            inChart.Data.RowLabelsColumn = inDTable.Columns.IndexOf(NameColumn)
            inChart.Data.UseRowLabelsColumn = True

            ' Series labels are rendered as plain text, and the X item format is the
            ' <SERIES_LABEL> token, so each column is captioned with its row label rather than a
            ' number.
            inChart.Axis.X.Labels.SeriesLabels.Format = AxisSeriesLabelFormat.Text
            inChart.Axis.X.Labels.ItemFormatString = "<SERIES_LABEL>"
            ' ValueFormatString is used twice: here as the Y-axis label format, and inside every
            ' chart text below. It must therefore be a string the chart's label formatting
            ' accepts.
            inChart.Axis.Y.Labels.ItemFormatString = ValueFormatString


            ' Existing texts are cleared first, so calling this routine again on the same chart
            ' replaces the per-row texts instead of appending a second set.
            inChart.ColumnChart.ChartText.Clear()
            ' The text count comes from the view, so a filtered view yields one text per visible
            ' row, not per table row.
            Dim MaxRowsCount As Integer = inDView.Count
            For RowCount As Integer = 0 To MaxRowsCount - 1
                Dim chartTextColumn As New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
                ' Each text is pinned to data row RowCount and chart data column 0. With four
                ' visible rows, texts are created for (0,0), (1,0), (2,0) and (3,0).
                chartTextColumn.Row = RowCount
                chartTextColumn.Column = 0
                chartTextColumn.HorizontalAlign = StringAlignment.Center
                chartTextColumn.VerticalAlign = StringAlignment.Center
                ' Texts are created hidden. The SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW call at the
                ' end decides whether they are shown.
                chartTextColumn.Visible = False
                ' The row's name value is copied into the text now as literal text, followed by a
                ' line break and the value format in parentheses. For a row named "Coffee", the
                ' text reads "Coffee", a new line, then " (" + ValueFormatString + ")". If the
                ' view's order or contents change, the names go stale until REFILL runs.
                chartTextColumn.ItemFormatString = inDView(RowCount)(NameColumn) & vbNewLine & " (" & ValueFormatString & ")"
                chartTextColumn.ChartTextFont = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular)
                ' Text color comes from the forms skin, so the skin must be loaded before charts
                ' are built.
                chartTextColumn.FontColor = ObjSkin_FORMS.Chart_CharText_ForeColor
                chartTextColumn.Visible = False
                ' After the loop, ChartText.Count equals inDView.Count at this moment. The VIEW
                ' and REFILL routines loop over that count.
                inChart.ColumnChart.ChartText.Add(chartTextColumn)
            Next

            'STANDARD TITLES DOLE I GORE
            inChart.TitleTop.Visible = False ' Title pored grafa desno
            inChart.TitleBottom.Visible = False

            ' Rows are not swapped with columns, so each data row becomes one column of the chart.
            ' The line chart setup does the opposite.
            inChart.Data.SwapRowsAndColumns = False

            ' Unlike the bar and pie setups, the column chart keeps its legend, placed at the top
            ' and given 7 percent of the chart area.
            inChart.Legend.Visible = True ' prikazi legendu
            inChart.Legend.Margins.Bottom = 0 ' podesi razmak od grafa do legende
            inChart.Legend.Margins.Right = 0
            inChart.Legend.Margins.Left = 0
            inChart.Legend.Margins.Top = 0
            inChart.Legend.Location = LegendLocation.Top ' pozicija legende
            inChart.Legend.SpanPercentage = 7 ' koliki deo grafa zauzima legenda..
            inChart.Legend.BorderStyle = LineDrawStyle.Solid
            inChart.Legend.BorderThickness = 1
            inChart.Legend.AlphaLevel = 0

            ' Only the Y axis is switched on here. X-axis label visibility and the extents of both
            ' axes are set later by the VIEW call.
            inChart.Axis.Y.Visible = True ' Uključi koordinatne ose
            inChart.Axis.Y.Visible = True
            inChart.Axis.Y.Labels.Visible = True
            inChart.Axis.Y.Labels.Visible = True
            inChart.Axis.Y.MajorGridLines.Visible = True
            inChart.Axis.Y.MajorGridLines.Visible = True

            'THIS ARE CONST INFOS
            inChart.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular)
            ' Both axis label fonts are fixed at Tahoma 9 regardless of skin.
            inChart.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular)

            ' X labels are turned to read vertically, and the axis range is automatic, so it spans
            ' however many rows are bound.
            inChart.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
            inChart.Axis.X.Labels.Orientation = TextOrientation.VerticalLeftFacing
            inChart.Axis.X.Labels.LabelStyle.Orientation = TextOrientation.VerticalLeftFacing
            inChart.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            inChart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
            inChart.Axis.Y.Labels.VerticalAlign = StringAlignment.Near
            inChart.Axis.Y.Labels.Orientation = TextOrientation.Horizontal
            inChart.Axis.Y.Labels.LabelStyle.Orientation = TextOrientation.Horizontal
            ' Smart tickmarks let the chart pick tick spacing for the automatic Y range.
            inChart.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
            inChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            ' LinearRange blends column colors between the skin's begin and end colors.
            inChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.LinearRange
            inChart.ColorModel.ColorBegin = ObjSkin_FORMS.Chart_Color_Begin
            inChart.ColorModel.ColorEnd = ObjSkin_FORMS.Chart_Color_End

            ' The border is drawn in the background color, so it blends into the chart background.
            inChart.BackColor = ObjSkin_FORMS.Chart_BackColor
            inChart.Border.Color = ObjSkin_FORMS.Chart_BackColor

            ' Alpha is set to fully opaque here, but the VIEW call below sets 200 for
            ' CHART_AND_ASIX_TEXT, so 200 is the value in effect when this routine returns.
            inChart.ColorModel.AlphaLevel = 255
            inChart.Axis.X.MajorGridLines.Color = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.Y.MajorGridLines.Color = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.X.LineColor = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.Y.LineColor = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.X.Labels.FontColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor
            inChart.Axis.Y.Labels.FontColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor

            inChart.Legend.BackgroundColor = ObjSkin_FORMS.Chart_Legend_BackColor
            inChart.Legend.BorderColor = ObjSkin_FORMS.Chart_Legend_BorderColor
            inChart.Legend.FontColor = ObjSkin_FORMS.Chart_Legend_LabelColor

            ' Every chart built here starts in CHART_AND_ASIX_TEXT mode. Callers switch modes
            ' later by calling the VIEW routine with another value.
            SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(inChart, Enum_ChartView.CHART_AND_ASIX_TEXT)

        Catch ex As Exception
            ' The literal code identifies this routine in the error log. The exception is
            ' swallowed after logging.
            mod_log_ErrorFileWrite("5032000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches an already built column chart between four display modes. NO_LABEL: alpha 255,
    ''' texts hidden, both axis labels hidden with extent 0. CHART_TEXT: alpha 200, texts shown, X
    ''' labels hidden with extent 0, Y shown with 70. CHART_AND_ASIX_TEXT: alpha 200, all shown,
    ''' both extents 70. ASIX_TEXT: alpha 255, texts hidden, both axes shown with 70. Any other
    ''' value changes nothing.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRACHART_COLUMN_VIEW(ByRef inChart As UltraChart, inIndex As Enum_ChartView)
        Try
            Select Case inIndex

                ' An extent of 0 removes the space reserved for an axis's labels, so the plot area
                ' grows into it.
                Case (Enum_ChartView.NO_LABEL)
                    inChart.ColorModel.AlphaLevel = 255
                    Dim RowCount As Integer
                    ' The loop bound is the current text count, so it touches exactly the texts
                    ' the setup created. A chart with no texts is left unchanged apart from the
                    ' axis settings.
                    For RowCount = 0 To inChart.ColumnChart.ChartText.Count - 1
                        inChart.ColumnChart.ChartText(RowCount).Visible = False
                    Next

                    inChart.Axis.X.Labels.Visible = False
                    inChart.Axis.X.Extent = 0

                    inChart.Axis.Y.Labels.Visible = False
                    inChart.Axis.Y.Extent = 0

                ' In both modes that show chart texts, columns are drawn at alpha 200 of 255. In
                ' both modes that hide texts, they return to 255.
                Case (Enum_ChartView.CHART_TEXT)
                    inChart.ColorModel.AlphaLevel = 200
                    Dim RowCount As Integer
                    For RowCount = 0 To inChart.ColumnChart.ChartText.Count - 1
                        inChart.ColumnChart.ChartText(RowCount).Visible = True
                    Next

                    inChart.Axis.X.Labels.Visible = False
                    inChart.Axis.X.Extent = 0

                    inChart.Axis.Y.Labels.Visible = True
                    inChart.Axis.Y.Extent = 70

                ' This is the mode applied automatically at the end of
                ' SET_GUI_FORMS_ULTRACHART_COLUMN.
                Case (Enum_ChartView.CHART_AND_ASIX_TEXT)
                    inChart.ColorModel.AlphaLevel = 200
                    Dim RowCount As Integer
                    For RowCount = 0 To inChart.ColumnChart.ChartText.Count - 1
                        inChart.ColumnChart.ChartText(RowCount).Visible = True
                    Next
                    inChart.Axis.X.Labels.Visible = True
                    inChart.Axis.X.Extent = 70

                    inChart.Axis.Y.Labels.Visible = True
                    inChart.Axis.Y.Extent = 70

                ' Axis labels are shown but per-column texts are hidden, and columns are fully
                ' opaque.
                Case (Enum_ChartView.ASIX_TEXT)
                    inChart.ColorModel.AlphaLevel = 255
                    Dim RowCount As Integer
                    For RowCount = 0 To inChart.ColumnChart.ChartText.Count - 1
                        inChart.ColumnChart.ChartText(RowCount).Visible = False
                    Next
                    inChart.Axis.X.Labels.Visible = True
                    inChart.Axis.X.Extent = 70
                    inChart.Axis.Y.Labels.Visible = True
                    inChart.Axis.Y.Extent = 70

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032001" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the captions of existing column chart texts, pairing text i with row i of InDView.
    ''' Row, column and visibility of each text are left as they are. The loop runs over the text
    ''' count, so InDView needs at least that many rows. If it has fewer, the out-of-range row
    ''' throws, earlier texts keep their new captions, and the exception is logged.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRACHART_COLUMN_REFILL_CHART_TEXT(ByRef inChart As UltraChart, ByRef InDView As DataView, ColumnName As String, ValueFormatString As String)
        Try
            Dim RowCount As Integer
            For RowCount = 0 To inChart.ColumnChart.ChartText.Count - 1
                ' Builds the same caption layout as the setup loop. ColumnName need not be the
                ' column used at setup, so captions can be switched to another column of the same
                ' view.
                inChart.ColumnChart.ChartText(RowCount).ItemFormatString = InDView(RowCount)(ColumnName) & vbNewLine & " (" & ValueFormatString & ")"
            Next
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "CHARTS_050_ULTRA_CHART_LINE"
    ''' <summary>
    ''' Configures a line chart over inDTable, plotting ValueColumn with TimeColumn as point labels.
    ''' inDView supplies the rows for the per-point texts. Each text shows the row's time, converted
    ''' by mod_convert_data_DB_To_APP_Get_DATE and formatted with the .NET date format
    ''' CharTextObjectFormatString, then a line break and CharTextDataFormatString. The routine ends
    ''' in CHART_AND_ASIX_TEXT mode.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRACHART_LINE(ByRef inChart As UltraChart, inDTable As DataTable, inDView As DataView, TimeColumn As String, ValueColumn As String, TimeFormatString As String, ValueFormatString As String, CharTextObjectFormatString As String, CharTextDataFormatString As String)
        Try
            inChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
            ' The table is bound directly here, while the per-point texts below are counted from
            ' inDView.
            inChart.DataSource = inDTable


            'sets of clumns
            Dim ColCount As Integer
            ' Every column is excluded, and then only ValueColumn is included. The time column
            ' feeds labels only and is never plotted as a series.
            For ColCount = 0 To inDTable.Columns.Count - 1
                inChart.Data.IncludeColumn(inDTable.Columns.Item(ColCount).ColumnName, False)
            Next

            inChart.Data.IncludeColumn(ValueColumn, True)
            ' The row-labels column is set by ordinal from inDTable. For example, with columns
            ' (Time, Amount), TimeColumn "Time" gives index 0.
            inChart.Data.UseRowLabelsColumn = True

            inChart.Data.RowLabelsColumn = inDTable.Columns.IndexOf(TimeColumn)
            inChart.Axis.X.Labels.ItemFormatString = TimeFormatString
            inChart.Axis.Y.Labels.ItemFormatString = ValueFormatString

            ' Line thickness is fixed at 3.
            inChart.LineChart.Thickness = 3 ' DIGLJINA LINIJE 
            ' Swapping rows and columns turns each data row into one point along a single line.
            ' This is why the texts below address row 0 and column RowCount.
            inChart.Data.SwapRowsAndColumns = True
            inChart.Legend.Visible = False

            inChart.Axis.X.Visible = True ' Uključi koordinatne ose
            inChart.Axis.Y.Visible = True
            inChart.Axis.X.Labels.Visible = True
            inChart.Axis.Y.Labels.Visible = True
            inChart.Axis.X.MajorGridLines.Visible = True
            inChart.Axis.Y.MajorGridLines.Visible = True

            'THIS ARE CONSTANT INFO SO NO MATTER DATA
            inChart.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular)
            inChart.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular)

            ' X labels use no automatic layout and a custom rotation, so the -55 degree angle set
            ' below is applied as given instead of being chosen by the chart.
            inChart.Axis.X.Labels.Layout.Behavior = AxisLabelLayoutBehaviors.None
            inChart.Axis.X.Labels.VerticalAlign = StringAlignment.Near
            inChart.Axis.X.Labels.Orientation = TextOrientation.Custom
            inChart.Axis.X.Labels.LabelStyle.Orientation = TextOrientation.Custom
            inChart.Axis.X.Labels.LabelStyle.RotationAngle = -55
            inChart.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
            inChart.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            ' Y labels keep automatic layout but use a custom 22 degree rotation.
            inChart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
            inChart.Axis.Y.Labels.VerticalAlign = StringAlignment.Near
            inChart.Axis.Y.Labels.Orientation = TextOrientation.Custom
            inChart.Axis.Y.Labels.LabelStyle.Orientation = TextOrientation.Custom
            inChart.Axis.Y.Labels.LabelStyle.RotationAngle = 22
            inChart.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
            inChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            ' Both the line and the spline texts are cleared, and both lists get new entries
            ' below.
            inChart.LineChart.ChartText.Clear()
            inChart.SplineChart.ChartText.Clear()

            'SET THE CHART TEXT
            Dim RowCount As Integer
            ' One text per view row. With an empty view the loop does not run and both text
            ' collections stay empty.
            For RowCount = 0 To inDView.Count - 1
                Dim chartTextColumn As New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
                ' Because rows were swapped into columns, five rows produce texts at (0,0), (0,1),
                ' (0,2), (0,3) and (0,4), one per point.
                chartTextColumn.Row = 0
                chartTextColumn.Column = RowCount
                chartTextColumn.HorizontalAlign = StringAlignment.Near
                chartTextColumn.VerticalAlign = StringAlignment.Near
                chartTextColumn.Visible = True
                ' The raw cell is converted to a Date by mod_convert_data_DB_To_APP_Get_DATE
                ' before formatting. If that conversion throws, the loop stops and the exception
                ' is logged, leaving only the texts added so far.
                Dim DbDate As Date = mod_convert_data_DB_To_APP_Get_DATE(inDView(RowCount)(TimeColumn))
                ' Unlike the column chart, the data format is appended after the line break
                ' without parentheses, and the time is rendered as fixed text when the texts are
                ' built.
                chartTextColumn.ItemFormatString = DbDate.ToString(CharTextObjectFormatString) & vbNewLine & CharTextDataFormatString
                chartTextColumn.ChartTextFont = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular)
                chartTextColumn.FontColor = ObjSkin_FORMS.Chart_CharText_ForeColor
                ' Visible is set to True and then to False, so each text ends up hidden until the
                ' VIEW call at the end switches it on.
                chartTextColumn.Visible = False

                ' The same ChartTextAppearance object is added to both the spline and line
                ' collections. Both collections hold the same objects in the same order, and a
                ' property change through either one affects both.
                inChart.SplineChart.ChartText.Add(chartTextColumn)
                inChart.LineChart.ChartText.Add(chartTextColumn)
            Next

            ' CustomLinear is used with only ColorBegin assigned. ColorEnd is not touched here, so
            ' it keeps whatever value the chart already had.
            inChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
            inChart.ColorModel.AlphaLevel = 255
            inChart.ColorModel.ColorBegin = ObjSkin_FORMS.Chart_Color_Begin


            ' The border uses the background color, as in the column chart.
            inChart.BackColor = ObjSkin_FORMS.Chart_BackColor
            inChart.Border.Color = ObjSkin_FORMS.Chart_BackColor

            inChart.Axis.X.MajorGridLines.Color = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.Y.MajorGridLines.Color = ObjSkin_FORMS.Chart_GridLines_Color


            inChart.Axis.X.Labels.FontColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor
            inChart.Axis.Y.Labels.FontColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor

            inChart.Axis.X.LineColor = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.Y.LineColor = ObjSkin_FORMS.Chart_GridLines_Color

            ' Every line chart built here starts in CHART_AND_ASIX_TEXT mode. Callers switch modes
            ' later with SET_GUI_FORMS_ULTRACHART_LINE_VIEW.
            SET_GUI_FORMS_ULTRACHART_LINE_VIEW(inChart, Enum_ChartView.CHART_AND_ASIX_TEXT)

        Catch ex As Exception
            mod_log_ErrorFileWrite("5032003" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Switches a line chart between four modes. Alpha is 255 in all of them. NO_LABEL and
    ''' CHART_TEXT hide both axis labels with extent 0. CHART_AND_ASIX_TEXT and ASIX_TEXT show them
    ''' with X extent 60 and Y extent 90. Texts are shown only in CHART_TEXT and
    ''' CHART_AND_ASIX_TEXT. Any other value changes nothing.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRACHART_LINE_VIEW(ByRef inChart As UltraChart, inViewIndex As Enum_ChartView)
        Try
            Select Case inViewIndex
                Case (Enum_ChartView.NO_LABEL)

                    inChart.Axis.X.Labels.Visible = False
                    inChart.Axis.Y.Labels.Visible = False

                    inChart.Axis.X.Extent = 0
                    inChart.Axis.Y.Extent = 0

                    inChart.ColorModel.AlphaLevel = 255
                    Dim ColCount As Integer
                    ' The loop bound is the spline text count, but it also indexes the line
                    ' collection. It relies on the line setup having filled both collections to
                    ' the same length. If the line collection were shorter, the access would throw
                    ' and be logged part way through.
                    For ColCount = 0 To inChart.SplineChart.ChartText.Count - 1
                        inChart.SplineChart.ChartText(ColCount).Visible = False
                        inChart.LineChart.ChartText(ColCount).Visible = False
                    Next

                Case (Enum_ChartView.CHART_TEXT)

                    inChart.Axis.X.Labels.Visible = False
                    inChart.Axis.Y.Labels.Visible = False

                    inChart.Axis.X.Extent = 0
                    inChart.Axis.Y.Extent = 0

                    inChart.ColorModel.AlphaLevel = 255
                    Dim ColCount As Integer
                    For ColCount = 0 To inChart.SplineChart.ChartText.Count - 1
                        inChart.SplineChart.ChartText(ColCount).Visible = True
                        inChart.LineChart.ChartText(ColCount).Visible = True
                    Next


                ' This is the mode applied at the end of SET_GUI_FORMS_ULTRACHART_LINE.
                Case (Enum_ChartView.CHART_AND_ASIX_TEXT)

                    inChart.Axis.X.Labels.Visible = True
                    inChart.Axis.Y.Labels.Visible = True

                    inChart.Axis.X.Extent = 60
                    inChart.Axis.Y.Extent = 90

                    inChart.ColorModel.AlphaLevel = 255
                    Dim ColCount As Integer
                    For ColCount = 0 To inChart.SplineChart.ChartText.Count - 1
                        inChart.SplineChart.ChartText(ColCount).Visible = True
                        inChart.LineChart.ChartText(ColCount).Visible = True
                    Next

                ' Axis labels are shown but the per-point texts are hidden.
                Case (Enum_ChartView.ASIX_TEXT)

                    inChart.Axis.X.Labels.Visible = True
                    inChart.Axis.Y.Labels.Visible = True

                    inChart.Axis.X.Extent = 60
                    inChart.Axis.Y.Extent = 90

                    inChart.ColorModel.AlphaLevel = 255
                    Dim ColCount As Integer
                    For ColCount = 0 To inChart.SplineChart.ChartText.Count - 1
                        inChart.SplineChart.ChartText(ColCount).Visible = False
                        inChart.LineChart.ChartText(ColCount).Visible = False
                    Next

            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032004" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "CHARTS_050_ULTRA_CHART_BAR"
    ''' <summary>
    ''' Configures a horizontal bar chart with one bar per row. The bars run horizontally, so names
    ''' go on the Y axis (NameFormatString) and values on the X axis (ValueFormatString), the
    ''' reverse of the column chart. No chart texts are built and no VIEW routine is called. Axis
    ''' extents are fixed at 130 for X and 200 for Y at the end.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRACHART_BAR(ByRef inChart As UltraChart, inDTable As DataTable, inDView As DataView, NameColumn As String, ValueColumn As String, NameFormatString As String, ValueFormatString As String)
        Try
            'CHART TYPE
            inChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.BarChart
            ' Bound to the table itself, with DataBind called before the IncludeColumn calls.
            inChart.DataSource = inDTable
            inChart.DataBind()

            'SETS OF CLUMNS
            Dim ColCount As Integer
            For ColCount = 0 To inDTable.Columns.Count - 1
                inChart.Data.IncludeColumn(inDTable.Columns.Item(ColCount).ColumnName, False)
            Next

            ' Only the name and value columns stay included after the exclude-all loop above, and
            ' the name column also supplies the bar labels.
            inChart.Data.IncludeColumn(NameColumn, True)
            inChart.Data.IncludeColumn(ValueColumn, True)

            inChart.Data.UseRowLabelsColumn = True
            ' The ordinal comes from inDTable. A NameColumn not found in the table gives IndexOf a
            ' result of -1.
            inChart.Data.RowLabelsColumn = inDTable.Columns.IndexOf(NameColumn)

            ' Y series labels are shown as text, so each bar is captioned with its row's name.
            inChart.Axis.Y.Labels.SeriesLabels.Format = Infragistics.UltraChart.Shared.Styles.AxisSeriesLabelFormat.Text
            inChart.Axis.Y.Labels.SeriesLabels.Visible = True
            inChart.Axis.Y.Labels.ItemFormatString = NameFormatString
            ' The value format applies to the X axis because bar values run horizontally.
            inChart.Axis.X.Labels.ItemFormatString = ValueFormatString


            'STANDARD TITLES DOLE I GORE
            inChart.TitleTop.Visible = False
            inChart.TitleBottom.Visible = False

            ' Rows are not swapped, so each row is one bar.
            inChart.Data.SwapRowsAndColumns = False

            ' The legend is hidden here, although its colors are still set further down.
            inChart.Legend.Visible = False
            inChart.Axis.Y.Visible = True ' Uključi koordinatne ose
            inChart.Axis.Y.Visible = True
            inChart.Axis.Y.Labels.Visible = True
            inChart.Axis.Y.Labels.Visible = True
            inChart.Axis.Y.MajorGridLines.Visible = True
            inChart.Axis.Y.MajorGridLines.Visible = True

            'THIS ARE CONST INFOS
            inChart.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 16, FontStyle.Regular)
            ' The large label fonts (16 for X, 14 for Y) and the extents below are what
            ' distinguish this routine from SET_GUI_FORMS_ULTRACHART_BAR_SMALL.
            inChart.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 14, FontStyle.Regular)

            inChart.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
            inChart.Axis.X.Labels.VerticalAlign = StringAlignment.Near
            inChart.Axis.X.Labels.Orientation = TextOrientation.Custom
            inChart.Axis.X.Labels.LabelStyle.Orientation = TextOrientation.Custom
            inChart.Axis.X.Labels.LabelStyle.RotationAngle = -55
            inChart.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
            inChart.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            ' Y labels are laid out without automatic behavior, horizontal and vertically centered
            ' against each bar.
            inChart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
            inChart.Axis.Y.Labels.VerticalAlign = StringAlignment.Center
            inChart.Axis.Y.Labels.Orientation = TextOrientation.Horizontal
            inChart.Axis.Y.Labels.LabelStyle.Orientation = TextOrientation.Horizontal
            inChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            ' Bars are colored along a linear range between the skin's begin and end colors, and
            ' then made fully opaque.
            inChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.LinearRange
            inChart.ColorModel.ColorBegin = ObjSkin_FORMS.Chart_Color_Begin
            inChart.ColorModel.ColorEnd = ObjSkin_FORMS.Chart_Color_End

            inChart.BackColor = ObjSkin_FORMS.Chart_BackColor
            inChart.Border.Color = ObjSkin_FORMS.Chart_BackColor

            inChart.ColorModel.AlphaLevel = 255
            inChart.Axis.X.MajorGridLines.Color = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.Y.MajorGridLines.Color = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.X.LineColor = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.Y.LineColor = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.X.Labels.FontColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor
            inChart.Axis.Y.Labels.FontColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor

            inChart.Legend.BackgroundColor = ObjSkin_FORMS.Chart_Legend_BackColor
            inChart.Legend.BorderColor = ObjSkin_FORMS.Chart_Legend_BorderColor
            inChart.Legend.FontColor = ObjSkin_FORMS.Chart_Legend_LabelColor


            'THIS ARE CONST ASIXES EXTENT ETC
            inChart.Axis.X.Labels.Visible = True
            ' These extents are final for bar charts, since nothing in this module changes them
            ' later.
            inChart.Axis.X.Extent = 130

            inChart.Axis.Y.Labels.Visible = True
            ' 200 is reserved for the name labels on the Y axis, against 100 in the small variant.
            inChart.Axis.Y.Extent = 200

        Catch ex As Exception
            mod_log_ErrorFileWrite("5032005" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "CHARTS_050_ULTRA_CHART_PIE"
    ''' <summary>
    ''' Configures a pie chart with one slice per row: NameColumn labels the slices and ValueColumn
    ''' sizes them. Slice labels show label, value and percent using LabelFormatString in 14-point
    ''' Tahoma. Titles and legend are hidden.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRACHART_PIE(ByRef inChart As UltraChart, inDTable As DataTable, inDView As DataView, NameColumn As String, ValueColumn As String, LabelFormatString As String)
        Try
            inChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
            inChart.DataSource = inDTable
            inChart.DataBind()

            Dim ColCount As Integer

            For ColCount = 0 To inDTable.Columns.Count - 1
                inChart.Data.IncludeColumn(inDTable.Columns.Item(ColCount).ColumnName, False)
            Next

            ' As with the other charts, only these two columns remain included after the
            ' exclude-all loop.
            inChart.Data.IncludeColumn(NameColumn, True)
            inChart.Data.IncludeColumn(ValueColumn, True)

            ' A threshold of 0 means no slice is merged into an "others" slice. A slice worth half
            ' a percent is still drawn on its own.
            inChart.PieChart.OthersCategoryPercent = 0


            inChart.Data.UseRowLabelsColumn = True
            ' The name column's ordinal in inDTable supplies the slice labels.
            inChart.Data.RowLabelsColumn = inDTable.Columns.IndexOf(NameColumn)

            ' The label format combines label, value and percent, and LabelFormatString controls
            ' how they are written.
            inChart.PieChart.Labels.Format = Infragistics.UltraChart.Shared.Styles.PieLabelFormat.LabelWithValueAndPercent
            inChart.PieChart.Labels.FormatString = LabelFormatString
            inChart.PieChart.Labels.Font = New System.Drawing.Font("Tahoma", 14)

            inChart.TitleTop.Visible = False ' Title pored grafa desno
            inChart.TitleBottom.Visible = False

            inChart.Data.SwapRowsAndColumns = False
            inChart.Legend.Visible = False

            ' Slice colors run from the skin's begin color to its end color, at full opacity
            ' below.
            inChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
            inChart.ColorModel.ColorBegin = ObjSkin_FORMS.Chart_Color_Begin
            inChart.ColorModel.ColorEnd = ObjSkin_FORMS.Chart_Color_End

            inChart.BackColor = ObjSkin_FORMS.Chart_BackColor
            inChart.Border.Color = ObjSkin_FORMS.Chart_BackColor

            inChart.ColorModel.AlphaLevel = 255
            ' Labels and their leader lines share the skin's axis label color.
            inChart.PieChart.Labels.FontColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor
            inChart.PieChart.Labels.LeaderLineColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032006" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "CHARTS_050_ULTRA_CHART_BAR_SMALL"
    ''' <summary>
    ''' Same setup as SET_GUI_FORMS_ULTRACHART_BAR, with smaller fonts (9 for X, 7 for Y) and
    ''' smaller fixed extents (70 for X, 100 for Y). It logs its own error code.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRACHART_BAR_SMALL(ByRef inChart As UltraChart, inDTable As DataTable, inDView As DataView, NameColumn As String, ValueColumn As String, NameFormatString As String, ValueFormatString As String)
        Try
            'CHART TYPE
            inChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.BarChart
            inChart.DataSource = inDTable
            inChart.DataBind()

            'SETS OF CLUMNS
            Dim ColCount As Integer
            For ColCount = 0 To inDTable.Columns.Count - 1
                inChart.Data.IncludeColumn(inDTable.Columns.Item(ColCount).ColumnName, False)
            Next

            inChart.Data.IncludeColumn(NameColumn, True)
            inChart.Data.IncludeColumn(ValueColumn, True)

            inChart.Data.UseRowLabelsColumn = True
            inChart.Data.RowLabelsColumn = inDTable.Columns.IndexOf(NameColumn)

            inChart.Axis.Y.Labels.SeriesLabels.Format = Infragistics.UltraChart.Shared.Styles.AxisSeriesLabelFormat.Text
            inChart.Axis.Y.Labels.SeriesLabels.Visible = True
            inChart.Axis.Y.Labels.ItemFormatString = NameFormatString
            inChart.Axis.X.Labels.ItemFormatString = ValueFormatString


            'STANDARD TITLES DOLE I GORE
            inChart.TitleTop.Visible = False
            inChart.TitleBottom.Visible = False

            inChart.Data.SwapRowsAndColumns = False

            inChart.Legend.Visible = False
            inChart.Axis.Y.Visible = True ' Uključi koordinatne ose
            inChart.Axis.Y.Visible = True
            inChart.Axis.Y.Labels.Visible = True
            inChart.Axis.Y.Labels.Visible = True
            inChart.Axis.Y.MajorGridLines.Visible = True
            inChart.Axis.Y.MajorGridLines.Visible = True

            'THIS ARE CONST INFOS
            inChart.Axis.X.Labels.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular)
            ' A 7-point font for the bar names lets more rows fit in a smaller chart.
            inChart.Axis.Y.Labels.Font = New System.Drawing.Font("Tahoma", 7, FontStyle.Regular)

            inChart.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
            inChart.Axis.X.Labels.VerticalAlign = StringAlignment.Near
            inChart.Axis.X.Labels.Orientation = TextOrientation.Custom
            inChart.Axis.X.Labels.LabelStyle.Orientation = TextOrientation.Custom
            inChart.Axis.X.Labels.LabelStyle.RotationAngle = -55
            inChart.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
            inChart.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            inChart.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
            inChart.Axis.Y.Labels.VerticalAlign = StringAlignment.Center
            inChart.Axis.Y.Labels.Orientation = TextOrientation.Horizontal
            inChart.Axis.Y.Labels.LabelStyle.Orientation = TextOrientation.Horizontal
            inChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            inChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.LinearRange
            inChart.ColorModel.ColorBegin = ObjSkin_FORMS.Chart_Color_Begin
            inChart.ColorModel.ColorEnd = ObjSkin_FORMS.Chart_Color_End

            inChart.BackColor = ObjSkin_FORMS.Chart_BackColor
            inChart.Border.Color = ObjSkin_FORMS.Chart_BackColor

            inChart.ColorModel.AlphaLevel = 255
            inChart.Axis.X.MajorGridLines.Color = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.Y.MajorGridLines.Color = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.X.LineColor = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.Y.LineColor = ObjSkin_FORMS.Chart_GridLines_Color
            inChart.Axis.X.Labels.FontColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor
            inChart.Axis.Y.Labels.FontColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor

            inChart.Legend.BackgroundColor = ObjSkin_FORMS.Chart_Legend_BackColor
            inChart.Legend.BorderColor = ObjSkin_FORMS.Chart_Legend_BorderColor
            inChart.Legend.FontColor = ObjSkin_FORMS.Chart_Legend_LabelColor


            'THIS ARE CONST ASIXES EXTENT ETC
            inChart.Axis.X.Labels.Visible = True
            ' Final extents for the small bar chart: 70 for the X axis and 100 for the Y axis.
            inChart.Axis.X.Extent = 70

            inChart.Axis.Y.Labels.Visible = True
            inChart.Axis.Y.Extent = 100

        Catch ex As Exception
            mod_log_ErrorFileWrite("5032007" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "CHARTS_020_ULTRA_CHART_PIE_SMALL"
    ''' <summary>
    ''' Same setup as SET_GUI_FORMS_ULTRACHART_PIE, except that slice labels use an 8-point font
    ''' instead of 14.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRACHART_PIE_SMALL(ByRef inChart As UltraChart, inDTable As DataTable, inDView As DataView, NameColumn As String, ValueColumn As String, LabelFormatString As String)
        Try
            inChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
            inChart.DataSource = inDTable
            inChart.DataBind()

            Dim ColCount As Integer

            For ColCount = 0 To inDTable.Columns.Count - 1
                inChart.Data.IncludeColumn(inDTable.Columns.Item(ColCount).ColumnName, False)
            Next

            inChart.Data.IncludeColumn(NameColumn, True)
            inChart.Data.IncludeColumn(ValueColumn, True)

            inChart.PieChart.OthersCategoryPercent = 0

            inChart.Data.UseRowLabelsColumn = True
            inChart.Data.RowLabelsColumn = inDTable.Columns.IndexOf(NameColumn)

            inChart.PieChart.Labels.Format = Infragistics.UltraChart.Shared.Styles.PieLabelFormat.LabelWithValueAndPercent
            inChart.PieChart.Labels.FormatString = LabelFormatString
            ' The label font size is the only setting that differs from the full-size pie.
            inChart.PieChart.Labels.Font = New System.Drawing.Font("Tahoma", 8)

            inChart.TitleTop.Visible = False ' Title pored grafa desno
            inChart.TitleBottom.Visible = False

            inChart.Data.SwapRowsAndColumns = False
            inChart.Legend.Visible = False

            inChart.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
            inChart.ColorModel.ColorBegin = ObjSkin_FORMS.Chart_Color_Begin
            inChart.ColorModel.ColorEnd = ObjSkin_FORMS.Chart_Color_End

            inChart.BackColor = ObjSkin_FORMS.Chart_BackColor
            inChart.Border.Color = ObjSkin_FORMS.Chart_BackColor

            inChart.ColorModel.AlphaLevel = 255
            inChart.PieChart.Labels.FontColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor
            inChart.PieChart.Labels.LeaderLineColor = ObjSkin_FORMS.Chart_AsixLabels_ForeColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032008" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "030_MAIN_MENU_UC"
    ''' <summary>
    ''' Colors a plain WinForms TextBox from the user-control skin palette, not the forms palette.
    ''' </summary>
    Public Sub SET_GUI_UC_TEXTBOX(ByRef inObj As TextBox)
        Try
            inObj.ForeColor = ObjSkin_UC.TextBox_ForeColor
            inObj.BackColor = ObjSkin_UC.TextBox_BackColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("6672010" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Makes a WinForms Panel's background transparent so its parent's background shows through.
    ''' </summary>
    Public Sub SET_GUI_UC_PANEL_TRANSPARENT(ByRef inObj As System.Windows.Forms.Panel)
        Try
            inObj.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032011" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The same skin color is used for the header text and the content border, and the group box
    ''' body is made transparent.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_GROUPBOX(ByRef inObj As Misc.UltraGroupBox)
        Try
            inObj.HeaderAppearance.ForeColor = ObjSkin_UC.AdminGroupBoxes_ForeColor
            inObj.ContentAreaAppearance.BorderColor = ObjSkin_UC.AdminGroupBoxes_ForeColor
            inObj.Appearance.BackColor = Color.Transparent

        Catch ex As Exception
            mod_log_ErrorFileWrite("5032009" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' All the UltraLabel routines that follow share one pattern: one skin fore color and a
    ''' transparent background. They differ only in which skin field they read and their log code.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_LABEL_MAIN(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Main
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("50654517" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_UC_ULTRA_LABEL_STATIC(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Static
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5834017" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_UC_ULTRA_LABEL_STATIC_2(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Static_2
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5034043" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_UC_ULTRA_LABEL_STATIC_3(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Static_3
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5035044" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_UC_ULTRA_LABEL_IZNOSI(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032019" & vbNewLine & ex.ToString)
        End Try
    End Sub


    Public Sub SET_GUI_UC_ULTRA_LABEL_IZNOSI_STATIC(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Panel_Iznosi_ForeColor_Static
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032020" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_UC_ULTRA_LABEL_ERROR(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Error
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5645623016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike its neighbours, this label takes its fore color from ObjSkin_FORMS, so it follows the
    ''' forms palette.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_LABEL_OK(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            ' The log code matches SET_GUI_UC_ULTRA_LABEL_ERROR, so only the exception text tells
            ' the two apart in the log.
            mod_log_ErrorFileWrite("5645623016" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_UC_ULTRA_LABEL_POPUST(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_Popust
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032021" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Uses the user-control palette despite the PC prefix in its name.
    ''' </summary>
    Public Sub SET_GUI_PC_ULTRA_LABEL_F_OPTION(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Labels_ForeColor_F_Options
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5033040" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_UC_ULTRA_LABEL_BOTTOM(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Panel_Bottom_ForeColor
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032013" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_UC_ULTRA_LABEL_BOTTOM_STATIC(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Panel_Bottom_ForeColor_Static
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_UC_ULTRA_LABEL_BOTTOM_PLEASE_WAIT(ByRef inObj As Misc.UltraLabel)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Panel_Bottom_ForeColor_PleaseWait
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032015" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Styles an UltraGrid for touch use. Rows are skin-colored with alternating row colors,
    ''' borders are removed, and a click selects the whole row, with at most one selected row. Cell
    ''' selection, column moving, sizing, swapping, deleting and grouping are disabled. All columns
    ''' are resized to fit, with both scrollbars.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_GRID_TOUCH(ByRef inObj As UltraGrid)
        Try
            ' The grid background is transparent, so the parent's background shows behind the
            ' rows.
            inObj.DisplayLayout.Appearance.BackColor = Color.Transparent
            inObj.DisplayLayout.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
            inObj.DisplayLayout.CaptionAppearance.BackColor = ObjSkin_UC.Grid_ColHeaderBackColor
            inObj.DisplayLayout.CaptionAppearance.ForeColor = ObjSkin_UC.Grid_ColHeaderForeColor
            inObj.DisplayLayout.Override.HeaderAppearance.BackColor = ObjSkin_UC.Grid_ColHeaderBackColor
            inObj.DisplayLayout.Override.HeaderAppearance.ForeColor = ObjSkin_UC.Grid_ColHeaderForeColor
            inObj.DisplayLayout.Override.RowAppearance.ForeColor = ObjSkin_UC.Grid_RowForeColor
            inObj.DisplayLayout.Override.RowAppearance.BackColor = ObjSkin_UC.Grid_RowBackColor
            inObj.DisplayLayout.Override.RowAlternateAppearance.BackColor = ObjSkin_UC.Grid_RowAlterBackColor
            inObj.DisplayLayout.Override.RowAlternateAppearance.ForeColor = ObjSkin_UC.Grid_RowAlterForeColor
            inObj.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_UC.Grid_RowSelectedForeColor
            inObj.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_UC.Grid_RowSelectedBackColor
            inObj.DisplayLayout.Override.SelectedRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

            inObj.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_UC.Grid_Color
            inObj.DisplayLayout.ScrollBarLook.TrackAppearance.BackColor = ObjSkin_UC.Grid_Color
            inObj.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor = ObjSkin_UC.Grid_Scroolbar_ForeColor
            inObj.DisplayLayout.ScrollBarLook.ThumbAppearance.BackColor = ObjSkin_UC.Grid_Scroolbar_ForeColor
            inObj.DisplayLayout.ScrollBarLook.ThumbAppearance.BorderAlpha = Infragistics.Win.Alpha.Opaque

            ' Bands(0) needs the grid to already have a band. If it has none, the exception is
            ' logged, and the colors set above stay applied while the behavior settings below are
            ' skipped.
            inObj.DisplayLayout.BorderStyle = UIElementBorderStyle.None
            inObj.DisplayLayout.Bands(0).HeaderVisible = False
            inObj.DisplayLayout.Bands(0).ColHeadersVisible = True
            ' AllowColSizing is assigned twice with the same value. Only the value, not the
            ' repetition, has an effect.
            inObj.DisplayLayout.Override.AllowColMoving = UltraWinGrid.AllowColMoving.NotAllowed
            inObj.DisplayLayout.Override.AllowColSizing = UltraWinGrid.AllowColSizing.None
            inObj.DisplayLayout.Override.AllowColSizing = UltraWinGrid.AllowColSizing.None
            inObj.DisplayLayout.Override.AllowColSwapping = UltraWinGrid.AllowColSwapping.NotAllowed
            inObj.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.False
            inObj.DisplayLayout.Override.AllowGroupBy = Infragistics.Win.DefaultableBoolean.False
            inObj.DisplayLayout.Scrollbars = Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            ' With RowSelect, a click anywhere in a row selects the row. SelectTypeCell None below
            ' keeps individual cells from being selected.
            inObj.DisplayLayout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
            inObj.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.None
            inObj.DisplayLayout.Override.BorderStyleRow = UIElementBorderStyle.None
            inObj.DisplayLayout.Override.SelectTypeCell = UltraWinGrid.SelectType.None
            inObj.DisplayLayout.Override.SelectTypeRow = UltraWinGrid.SelectType.Single

            inObj.DisplayLayout.Scrollbars = Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        Catch ex As Exception
            mod_log_ErrorFileWrite("5032022" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Styles an UltraGrid for editing with mouse and keyboard. Headers use a VerticalBump
    ''' gradient. The active row, active cell and template add-row each get a radial gradient.
    ''' Exactly one cell can be selected and rows cannot be selected, and a template row at the
    ''' bottom accepts new entries. Row borders are solid while cell borders are hidden.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_GRID_PC(ByRef inObj As UltraGrid)
        Try
            inObj.DisplayLayout.Appearance.BackColor = Color.Transparent
            inObj.DisplayLayout.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical

            ' Cell and row border colors come from separate skin fields, but cell borders are
            ' turned off further down, so the row border color is the one that shows.
            inObj.DisplayLayout.Override.CellAppearance.BorderColor = ObjSkin_UC.Grid_PC_CellBorderColor
            inObj.DisplayLayout.Override.RowAppearance.BorderColor = ObjSkin_UC.Grid_PC_RowBorderColor
            inObj.DisplayLayout.CaptionAppearance.BackColor = ObjSkin_UC.Grid_PC_ColHeaderBackColor
            inObj.DisplayLayout.CaptionAppearance.BackColor2 = ObjSkin_UC.Grid_PC_ColHeaderBackColor2
            inObj.DisplayLayout.CaptionAppearance.ForeColor = ObjSkin_UC.Grid_PC_ColHeaderForeColor
            inObj.DisplayLayout.CaptionAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump

            inObj.DisplayLayout.Override.HeaderAppearance.BackColor = ObjSkin_UC.Grid_PC_ColHeaderBackColor
            inObj.DisplayLayout.Override.HeaderAppearance.BackColor2 = ObjSkin_UC.Grid_PC_ColHeaderBackColor2
            inObj.DisplayLayout.Override.HeaderAppearance.ForeColor = ObjSkin_UC.Grid_PC_ColHeaderForeColor
            inObj.DisplayLayout.Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump

            inObj.DisplayLayout.Override.RowAppearance.ForeColor = ObjSkin_UC.Grid_PC_RowForeColor
            inObj.DisplayLayout.Override.RowAppearance.BackColor = ObjSkin_UC.Grid_PC_RowBackColor

            ' The active row and active cell use different radial gradient origins, so the current
            ' cell stands out inside the highlighted row.
            inObj.DisplayLayout.Override.ActiveRowAppearance.BackColor = ObjSkin_UC.Grid_PC_RowSelectedBackColor_1
            inObj.DisplayLayout.Override.ActiveRowAppearance.BackColor2 = ObjSkin_UC.Grid_PC_RowSelectedBackColor_2
            inObj.DisplayLayout.Override.ActiveRowAppearance.ForeColor = ObjSkin_UC.Grid_PC_RowSelectedForeColor
            inObj.DisplayLayout.Override.ActiveRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.RadialFromUpperLeft

            inObj.DisplayLayout.Override.ActiveCellAppearance.BackColor = ObjSkin_UC.Grid_PC_CellSelectedBackColor_1
            inObj.DisplayLayout.Override.ActiveCellAppearance.BackColor2 = ObjSkin_UC.Grid_PC_CellSelectedBackColor_2
            inObj.DisplayLayout.Override.ActiveCellAppearance.ForeColor = ObjSkin_UC.Grid_PC_CellSelectedForeColor
            inObj.DisplayLayout.Override.ActiveCellAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.RadialFromLowerLeft

            ' These colors only appear because AllowAddNew is set to TemplateOnBottom further
            ' down.
            inObj.DisplayLayout.Override.TemplateAddRowAppearance.BackColor = ObjSkin_UC.Grid_PC_AddRowSelectedBackColor_1
            inObj.DisplayLayout.Override.TemplateAddRowAppearance.BackColor2 = ObjSkin_UC.Grid_PC_AddRowSelectedBackColor_2
            inObj.DisplayLayout.Override.TemplateAddRowAppearance.ForeColor = ObjSkin_UC.Grid_PC_AddRowSelectedForeColor
            inObj.DisplayLayout.Override.TemplateAddRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.RadialFromUpperLeft

            inObj.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_UC.Grid_PC_RowBackColor
            inObj.DisplayLayout.ScrollBarLook.TrackAppearance.BackColor = ObjSkin_UC.Grid_PC_RowBackColor
            inObj.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor = ObjSkin_UC.Grid_PC_Scroolbar_ForeColor
            inObj.DisplayLayout.ScrollBarLook.ThumbAppearance.BackColor = ObjSkin_UC.Grid_PC_Scroolbar_ForeColor
            inObj.DisplayLayout.ScrollBarLook.ThumbAppearance.BorderAlpha = Infragistics.Win.Alpha.Opaque

            inObj.DisplayLayout.BorderStyle = UIElementBorderStyle.None
            inObj.DisplayLayout.Bands(0).HeaderVisible = False
            inObj.DisplayLayout.Bands(0).ColHeadersVisible = True
            inObj.DisplayLayout.Scrollbars = Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns


            inObj.DisplayLayout.Scrollbars = Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            inObj.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.None
            ' Solid row borders and no cell borders mean only horizontal separators appear between
            ' rows.
            inObj.DisplayLayout.Override.BorderStyleRow = UIElementBorderStyle.Solid

            ' Adds a template row at the bottom of the grid where the user can type a new record.
            inObj.DisplayLayout.Override.AllowAddNew = UltraWinGrid.AllowAddNew.TemplateOnBottom
            inObj.DisplayLayout.Override.SelectTypeRow = UltraWinGrid.SelectType.None
            inObj.DisplayLayout.Override.SelectTypeCell = UltraWinGrid.SelectType.Single

        Catch ex As Exception
            mod_log_ErrorFileWrite("5035622" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Styles the menus of an UltraToolbarsManager: normal colors, a two-color hot-track highlight,
    ''' and the icon area background.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_TOOLBAR_ADMIN(ByRef inToolbar As UltraToolbarsManager)
        Try
            inToolbar.MenuSettings.Appearance.BackColor = ObjSkin_UC.Toolbar_BackColor
            inToolbar.MenuSettings.Appearance.ForeColor = ObjSkin_UC.Toolbar_ForeColor
            inToolbar.MenuSettings.HotTrackAppearance.BackColor = ObjSkin_UC.Toolbar_HotTrack_BackColor
            inToolbar.MenuSettings.HotTrackAppearance.BackColor2 = ObjSkin_UC.Toolbar_HotTrack_BackColor2
            inToolbar.MenuSettings.HotTrackAppearance.ForeColor = ObjSkin_UC.Toolbar_HotTrack_ForeColor
            inToolbar.MenuSettings.IconAreaAppearance.BackColor = ObjSkin_UC.Toolbar_IconArea_BackColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032025" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colors an on-screen keyboard button for its normal and pressed states, then picks its shape
    ''' from var_CONFIG_ButtonIndex. Index 0 is Button3D, 1 OfficeXPButton, 2 OfficeXPToolbarButton,
    ''' 3 Win7Button, 4 Office2010CommandButton, 5 Office2010RibbonFluentButton and 6 Flat. Any
    ''' other index falls back to Button3D.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_BUTTON_KEYBOARD(ByRef inObj As UltraButton)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Btn_VK_uc_ForeColor
            inObj.Appearance.BackColor = ObjSkin_UC.Btn_VK_uc_BackColor_1
            inObj.Appearance.BackColor2 = ObjSkin_UC.Btn_VK_uc_BackColor_2

            inObj.PressedAppearance.ForeColor = ObjSkin_UC.Btn_VK_uc_ForeColorPressed
            inObj.PressedAppearance.BackColor = ObjSkin_UC.Btn_VK_uc_BackColorPressed_1
            inObj.PressedAppearance.BackColor2 = ObjSkin_UC.Btn_VK_uc_BackColorPressed_2

            ' The style is chosen after the colors, so the black fore color in case 2 overwrites
            ' the skin color. Moving this block above the color assignments would lose that
            ' override.
            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inObj.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inObj.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inObj.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                    ' For the OfficeXPToolbarButton style, the text color is forced to black,
                    ' replacing the skin fore color set above.
                    inObj.Appearance.ForeColor = Color.Black
                Case 3
                    inObj.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inObj.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inObj.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inObj.ButtonStyle = UIElementButtonStyle.Flat
                ' Out-of-range or negative indexes fall back to Button3D, as index 0 does.
                Case Else
                    inObj.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032027" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same structure as the keyboard button routine but reads the main button colors. It has the
    ''' same style mapping and the same black text for index 2.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_BUTTON_MAIN(ByRef inObj As UltraButton)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Btn_MainKonobar_ForeColor
            inObj.Appearance.BackColor = ObjSkin_UC.Btn_MainKonobar_BackColor_1
            inObj.Appearance.BackColor2 = ObjSkin_UC.Btn_MainKonobar_BackColor_2

            inObj.PressedAppearance.ForeColor = ObjSkin_UC.Btn_MainKonobar_ForeColorPressed
            inObj.PressedAppearance.BackColor = ObjSkin_UC.Btn_MainKonobar_BackColorPressed_1
            inObj.PressedAppearance.BackColor2 = ObjSkin_UC.Btn_MainKonobar_BackColorPressed_2

            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inObj.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inObj.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inObj.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                    inObj.Appearance.ForeColor = Color.Black
                Case 3
                    inObj.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inObj.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inObj.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inObj.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inObj.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032029" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same structure and style mapping as the other UltraButton routines, using the general button
    ''' colors from ObjSkin_UC.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_BUTTON_LIST(ByRef inObj As UltraButton)
        Try
            inObj.Appearance.ForeColor = ObjSkin_UC.Btn_ForeColor
            inObj.Appearance.BackColor = ObjSkin_UC.Btn_BackColor_1
            inObj.Appearance.BackColor2 = ObjSkin_UC.Btn_BackColor_2

            inObj.PressedAppearance.ForeColor = ObjSkin_UC.Btn_ForeColorPressed
            inObj.PressedAppearance.BackColor = ObjSkin_UC.Btn_BackColorPressed_1
            inObj.PressedAppearance.BackColor2 = ObjSkin_UC.Btn_BackColorPressed_2

            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inObj.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inObj.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inObj.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                    inObj.Appearance.ForeColor = Color.Black
                Case 3
                    inObj.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inObj.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inObj.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inObj.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inObj.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032030" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the focused look to an admin button. AccessibleName is used as a marker: when it is
    ''' Nothing the normal got-focus colors are used, and when it holds any value the
    ''' got-focus-disabled colors are used. Pressed and disabled colors are set in both cases, and
    ''' the button style follows var_CONFIG_ButtonIndex. It pairs with
    ''' SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_BUTTON_ADMIN_GOT_FOCUS(ByRef inButton As UltraButton)
        Try
            ' The test is only for Nothing, so any assigned AccessibleName selects the second
            ' palette.
            If inButton.AccessibleName Is Nothing Then
                inButton.Appearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColorGotFocus
                inButton.Appearance.BackColor = ObjSkin_UC.Btn_Admin_BackColorGotFocus_1
                inButton.Appearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColorGotFocus_2
            Else
                inButton.Appearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColorGotFocusDisabled
                inButton.Appearance.BackColor = ObjSkin_UC.Btn_Admin_BackColorGotFocusDisabled_1
                inButton.Appearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColorGotFocusDisabled_2
            End If

            inButton.PressedAppearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColorPressed
            inButton.PressedAppearance.BackColor = ObjSkin_UC.Btn_Admin_BackColorPressed_1
            inButton.PressedAppearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColorPressed_2

            ' The disabled colors are reapplied on every focus change, so they stay in place
            ' whichever branch ran.
            inButton.Appearance.ForeColorDisabled = ObjSkin_UC.Btn_Admin_ForeColorDisabled
            inButton.Appearance.BackColorDisabled = ObjSkin_UC.Btn_Admin_BackColorDisabled_1
            inButton.Appearance.BackColorDisabled2 = ObjSkin_UC.Btn_Admin_BackColorDisabled_2

            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                    inButton.Appearance.ForeColor = Color.Black
                Case 3
                    inButton.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inButton.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032028" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the unfocused look. A button without AccessibleName gets the normal admin colors. A
    ''' marked button gets the same colors the skin uses for disabled buttons, so it looks disabled
    ''' even while enabled.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS(ByRef inButton As UltraButton)
        Try
            ' Uses the same AccessibleName marker test as the got-focus routine.
            If inButton.AccessibleName Is Nothing Then
                inButton.Appearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColor
                inButton.Appearance.BackColor = ObjSkin_UC.Btn_Admin_BackColor_1
                inButton.Appearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColor_2
            Else
                inButton.Appearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColorDisabled
                inButton.Appearance.BackColor = ObjSkin_UC.Btn_Admin_BackColorDisabled_1
                inButton.Appearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColorDisabled_2
            End If

            inButton.PressedAppearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColorPressed
            inButton.PressedAppearance.BackColor = ObjSkin_UC.Btn_Admin_BackColorPressed_1
            inButton.PressedAppearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColorPressed_2

            inButton.Appearance.ForeColorDisabled = ObjSkin_UC.Btn_Admin_ForeColorDisabled
            inButton.Appearance.BackColorDisabled = ObjSkin_UC.Btn_Admin_BackColorDisabled_1
            inButton.Appearance.BackColorDisabled2 = ObjSkin_UC.Btn_Admin_BackColorDisabled_2

            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                    inButton.Appearance.ForeColor = Color.Black
                Case 3
                    inButton.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inButton.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            ' This code is shared with the got-focus routine.
            mod_log_ErrorFileWrite("5032028" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dropdown counterpart of SET_GUI_UC_ULTRA_BUTTON_ADMIN_GOT_FOCUS, with the same
    ''' AccessibleName marker and color groups.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_GOT_FOCUS(ByRef inDropDownButton As UltraDropDownButton)
        Try
            If inDropDownButton.AccessibleName Is Nothing Then
                inDropDownButton.Appearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColorGotFocus
                inDropDownButton.Appearance.BackColor = ObjSkin_UC.Btn_Admin_BackColorGotFocus_1
                inDropDownButton.Appearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColorGotFocus_2
            Else
                inDropDownButton.Appearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColorGotFocusDisabled
                inDropDownButton.Appearance.BackColor = ObjSkin_UC.Btn_Admin_BackColorGotFocusDisabled_1
                inDropDownButton.Appearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColorGotFocusDisabled_2
            End If

            inDropDownButton.PressedAppearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColorPressed
            inDropDownButton.PressedAppearance.BackColor = ObjSkin_UC.Btn_Admin_BackColorPressed_1
            inDropDownButton.PressedAppearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColorPressed_2

            inDropDownButton.Appearance.ForeColorDisabled = ObjSkin_UC.Btn_Admin_ForeColorDisabled
            inDropDownButton.Appearance.BackColorDisabled = ObjSkin_UC.Btn_Admin_BackColorDisabled_1
            inDropDownButton.Appearance.BackColorDisabled2 = ObjSkin_UC.Btn_Admin_BackColorDisabled_2

            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex

                Case 0
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                ' Unlike the UltraButton routines, index 2 does not force black text here, so the
                ' skin fore color is kept.
                Case 2
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                Case 3
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Dropdown counterpart of SET_GUI_UC_ULTRA_BUTTON_ADMIN_LOST_FOCUS. It shares its log code
    ''' with the dropdown got-focus routine, and index 2 again keeps the skin fore color.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_DROPDOWN_ADMIN_LOST_FOCUS(ByRef inDropDownButton As UltraDropDownButton)
        Try
            If inDropDownButton.AccessibleName Is Nothing Then
                inDropDownButton.Appearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColor
                inDropDownButton.Appearance.BackColor = ObjSkin_UC.Btn_Admin_BackColor_1
                inDropDownButton.Appearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColor_2
            Else
                inDropDownButton.Appearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColorDisabled
                inDropDownButton.Appearance.BackColor = ObjSkin_UC.Btn_Admin_BackColorDisabled_1
                inDropDownButton.Appearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColorDisabled_2
            End If

            inDropDownButton.PressedAppearance.ForeColor = ObjSkin_UC.Btn_Admin_ForeColorPressed
            inDropDownButton.PressedAppearance.BackColor = ObjSkin_UC.Btn_Admin_BackColorPressed_1
            inDropDownButton.PressedAppearance.BackColor2 = ObjSkin_UC.Btn_Admin_BackColorPressed_2

            inDropDownButton.Appearance.ForeColorDisabled = ObjSkin_UC.Btn_Admin_ForeColorDisabled
            inDropDownButton.Appearance.BackColorDisabled = ObjSkin_UC.Btn_Admin_BackColorDisabled_1
            inDropDownButton.Appearance.BackColorDisabled2 = ObjSkin_UC.Btn_Admin_BackColorDisabled_2

            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                Case 3
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inDropDownButton.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032026" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Two skin colors blended by a radial gradient starting from the lower left.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_PANEL_MAIN(ByRef inObj As Misc.UltraPanel) ' main back color za sve forme
        Try
            inObj.Appearance.BackColor = ObjSkin_UC.Main_Panel_BackColor_1
            inObj.Appearance.BackColor2 = ObjSkin_UC.Main_Panel_BackColor_2
            inObj.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.RadialFromLowerLeft
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032031" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Same idea with the second panel color pair and a VerticalBump gradient.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_PANEL_MAIN_2(ByRef inObj As Misc.UltraPanel) ' main back color za sve forme
        Try
            inObj.Appearance.BackColor = ObjSkin_UC.Main_Panel2_BackColor_1
            inObj.Appearance.BackColor2 = ObjSkin_UC.Main_Panel2_BackColor_2
            inObj.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032249" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_UC_ULTRA_PANEL_IZNOSI(ByRef inObj As Misc.UltraPanel)
        Try
            inObj.Appearance.BackColor = ObjSkin_UC.Panel_Iznosi_BackColor_1
            inObj.Appearance.BackColor2 = ObjSkin_UC.Panel_Iznosi_BackColor_2
            inObj.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032032" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the appearance back color is changed. Alpha and gradient settings already on the panel
    ''' are left as they are.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_PANEL_TRANSPARENT(ByRef inObj As Misc.UltraPanel)
        Try
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("40054500014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the panel with the second main panel color at the opacity held in
    ''' varConfig_LoginPanel_Background_AlphaLevel, so the login background shows through to a
    ''' configurable degree.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_PANEL_LOGIN_SEMI_TRANSPARENT(ByRef inObj As Misc.UltraPanel)
        Try
            inObj.Appearance.BackColor = ObjSkin_UC.Main_Panel_BackColor_2
            ' AlphaLevel runs from 0 (fully transparent) to 255 (opaque).
            inObj.Appearance.AlphaLevel = varConfig_LoginPanel_Background_AlphaLevel
        Catch ex As Exception
            mod_log_ErrorFileWrite("400534535014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets both a transparent color and alpha 0, so nothing of the panel's own fill is drawn.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_PANEL_LOGIN_TRANSPARENT(ByRef inObj As Misc.UltraPanel)
        Try
            inObj.Appearance.BackColor = Color.Transparent
            inObj.Appearance.AlphaLevel = 0
        Catch ex As Exception
            mod_log_ErrorFileWrite("400564566014" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Both the control's own BackColor and its appearance back color are cleared, since either
    ''' could otherwise paint a background.
    ''' </summary>
    Public Sub SET_GUI_UC_ULTRA_PICTUREBOX_TRANSPARENT(ByRef inObj As Infragistics.Win.UltraWinEditors.UltraPictureBox)
        Try
            inObj.BackColor = Color.Transparent
            inObj.Appearance.BackColor = Color.Transparent
        Catch ex As Exception
            mod_log_ErrorFileWrite("40054500015" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "034_FORMS"
    ''' <summary>
    ''' Colors a standard DataGridView: background, column and row headers, rows, and selection
    ''' colors.
    ''' </summary>
    Public Sub SET_GUI_FORMS_DATAGRIDVIEW(ByRef inObj As System.Windows.Forms.DataGridView)
        Try
            inObj.BackgroundColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor
            inObj.ColumnHeadersDefaultCellStyle.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            inObj.ColumnHeadersDefaultCellStyle.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            inObj.RowHeadersDefaultCellStyle.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            inObj.RowHeadersDefaultCellStyle.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            ' RowTemplate styles apply to rows created after this call. Rows already in the grid
            ' keep their current style.
            inObj.RowTemplate.DefaultCellStyle.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            inObj.RowTemplate.DefaultCellStyle.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
            ' The selection back color reads the second selected-row color, not the first.
            inObj.RowTemplate.DefaultCellStyle.SelectionBackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2
            inObj.RowTemplate.DefaultCellStyle.SelectionForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032051" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Gives the barcode control the form's background and main text colors so it blends into the
    ''' form.
    ''' </summary>
    Public Sub SET_GUI_FORMS_BARCODE(ByRef inObj As TechnoRiver.BarcodeDeveloper.BarcodeControl)
        Try
            inObj.BackColor = ObjSkin_FORMS.Form_BackColor
            inObj.ForeColor = ObjSkin_FORMS.Form_ForeColor_Main
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032052" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Only the caption and text color of the GroupBox change, taken from the headline color.
    ''' </summary>
    Public Sub SET_GUI_FORMS_GROUPBOX(ByRef inObj As System.Windows.Forms.GroupBox)
        Try
            inObj.ForeColor = ObjSkin_FORMS.Form_ForeColor_Headline
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032053" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The image list view uses a skin background but fixed black 7-point Tahoma text and a
    ''' single-line border, which skin changes do not affect.
    ''' </summary>
    Public Sub SET_GUI_FORMS_LISTVIEW_IMAGES(ByRef inListView As System.Windows.Forms.ListView)
        Try
            inListView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            inListView.BackColor = ObjSkin_FORMS.ImageLibrary_BackColor
            inListView.ForeColor = Color.Black
            inListView.Font = New System.Drawing.Font("Tahoma", 7, System.Drawing.FontStyle.Regular)
        Catch ex As Exception
            mod_log_ErrorFileWrite("50644367" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Takes its color from the user-control palette even though it sits among the form routines.
    ''' </summary>
    Public Sub SET_GUI_FORMS_PANEL_TERASE(ByRef inPanel As Panel)
        Try
            inPanel.BackColor = ObjSkin_UC.Utab_Ter_Panel_BackColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032054" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "035_FORMS_LABELS"
    ''' <summary>
    ''' The form label routines that follow each set only ForeColor from one ObjSkin_FORMS field.
    ''' Background, font and other properties are left as they are.
    ''' </summary>
    Public Sub SET_GUI_FORMS_LABEL_MAIN(ByRef inlabel As System.Windows.Forms.Label)
        Try
            inlabel.ForeColor = ObjSkin_FORMS.Form_ForeColor_Main
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032055" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_FORMS_LABEL_STATIC(ByRef inlabel As System.Windows.Forms.Label)
        Try
            inlabel.ForeColor = ObjSkin_FORMS.Form_ForeColor_Static
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032056" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_FORMS_LABEL_STATIC2(ByRef inlabel As System.Windows.Forms.Label)
        Try
            inlabel.ForeColor = ObjSkin_FORMS.Form_ForeColor_Static2
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032057" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_FORMS_LABEL_F_OPTIONS(ByRef inlabel As System.Windows.Forms.Label)
        Try
            inlabel.ForeColor = ObjSkin_FORMS.Foptions_ForeColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032058" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_FORMS_LABEL_HEADLINE(ByRef inlabel As System.Windows.Forms.Label)
        Try
            inlabel.ForeColor = ObjSkin_FORMS.Form_ForeColor_Headline
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032059" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_FORMS_LABEL_ERROR(ByRef inlabel As System.Windows.Forms.Label)
        Try
            inlabel.ForeColor = ObjSkin_FORMS.Form_ForeColor_Error
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032060" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The UltraLabel counterpart, SET_GUI_UC_ULTRA_LABEL_OK, reads the same Form_ForeColor_OK
    ''' field.
    ''' </summary>
    Public Sub SET_GUI_FORMS_LABEL_OK(ByRef inlabel As System.Windows.Forms.Label)
        Try
            inlabel.ForeColor = ObjSkin_FORMS.Form_ForeColor_OK
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032061" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Public Sub SET_GUI_FORMS_LABEL_DESCRIPTION(ByRef inlabel As System.Windows.Forms.Label)
        Try
            inlabel.ForeColor = ObjSkin_FORMS.Form_ForeColor_Description
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032064" & vbNewLine & ex.ToString)
        End Try
    End Sub
    Public Sub SET_GUI_FORMS_LABEL_SORTBY(ByRef inlabel As System.Windows.Forms.Label)
        Try
            inlabel.ForeColor = ObjSkin_FORMS.Form_ForeColor_SortBy
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032065" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colors labels that show list counts.
    ''' </summary>
    Public Sub SET_GUI_FORMS_LABEL_COUNT(ByRef inlabel As System.Windows.Forms.Label)
        Try
            inlabel.ForeColor = ObjSkin_FORMS.Form_ForeColor_ListCount
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032066" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "035_FORMS_TEXTBOX"
    ''' <summary>
    ''' Colors the text box fed by the on-screen keyboard from the forms keyboard palette.
    ''' </summary>
    Public Sub SET_GUI_FORMS_TEXTBOX_KEYBOARD(ByRef inTextBox As System.Windows.Forms.TextBox)
        Try
            inTextBox.ForeColor = ObjSkin_FORMS.Btn_VK_TextBox_ForeColor
            inTextBox.BackColor = ObjSkin_FORMS.Btn_VK_TextBox_BackColor

        Catch ex As Exception
            mod_log_ErrorFileWrite("5032067" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Together with the got-focus routine below, this forms a pair for focus events.
    ''' SET_GUI_FORMS_ULTRA_CALENDAR_COMBO also reuses these lost-focus colors.
    ''' </summary>
    Public Sub SET_GUI_FORMS_TEXTBOX_LOST_FOCUS(ByRef inTextBox As System.Windows.Forms.TextBox)
        Try
            inTextBox.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            inTextBox.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032068" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the focused colors. Calling SET_GUI_FORMS_TEXTBOX_LOST_FOCUS restores the normal
    ''' look.
    ''' </summary>
    Public Sub SET_GUI_FORMS_TEXTBOX_GOT_FOCUS(ByRef inTextBox As System.Windows.Forms.TextBox)
        Try
            inTextBox.BackColor = ObjSkin_FORMS.TextBoxGotFocus_BackColor
            inTextBox.ForeColor = ObjSkin_FORMS.TextBoxGotFocus_ForeColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032069" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Fixed black background and a fixed light RGB text color, not read from the skin, so skin
    ''' changes leave this box unchanged.
    ''' </summary>
    Public Sub SET_GUI_FORMS_TEXTBOX_XML(ByRef inTextBox As System.Windows.Forms.TextBox)
        Try
            inTextBox.BackColor = Color.Black
            inTextBox.ForeColor = Color.FromArgb(195, 214, 231)
        Catch ex As Exception
            mod_log_ErrorFileWrite("5762069" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colors a RichTextBox from the forms palette.
    ''' </summary>
    Public Sub SET_GUI_FORMS_RICH_TEXTBOX(ByRef inTextBox As System.Windows.Forms.RichTextBox)
        Try
            inTextBox.BackColor = ObjSkin_FORMS.RText_BackColor
            inTextBox.ForeColor = ObjSkin_FORMS.RText_ForeColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032070" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

#Region "035_FORMS_ULTRA_GRID"
    ''' <summary>
    ''' Styles an UltraGrid on forms with the ObjSkin_FORMS palette. Clicks select whole rows, only
    ''' one row can be selected, cell selection and cell borders are off, and columns are fitted to
    ''' the width with both scrollbars. The band header is hidden while column headers stay visible.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_GRID(ByRef inObj As UltraGrid)
        Try
            inObj.DisplayLayout.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_BackColor

            ' Cell borders take the row background color, so any cell border blends into the row.
            inObj.DisplayLayout.Override.CellAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            inObj.DisplayLayout.Override.RowAppearance.BorderColor = ObjSkin_FORMS.Frm_Sel_GridView_RowBorderColor
            inObj.DisplayLayout.CaptionAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            inObj.DisplayLayout.CaptionAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            inObj.DisplayLayout.Override.HeaderAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor
            inObj.DisplayLayout.Override.HeaderAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_BackColor2
            inObj.DisplayLayout.Override.HeaderAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_ColHeader_ForeColor
            inObj.DisplayLayout.Override.RowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_ForeColor
            inObj.DisplayLayout.Override.RowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            inObj.DisplayLayout.Override.SelectedRowAppearance.ForeColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_ForeColor
            inObj.DisplayLayout.Override.SelectedRowAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor
            inObj.DisplayLayout.Override.SelectedRowAppearance.BackColor2 = ObjSkin_FORMS.Frm_Sel_GridView_SelRow_BackColor2

            inObj.DisplayLayout.ScrollBarLook.Appearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            inObj.DisplayLayout.ScrollBarLook.TrackAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_Row_BackColor
            inObj.DisplayLayout.ScrollBarLook.ButtonAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ScroolBar_ForeColor
            inObj.DisplayLayout.ScrollBarLook.ThumbAppearance.BackColor = ObjSkin_FORMS.Frm_Sel_GridView_ScroolBar_ForeColor
            inObj.DisplayLayout.ScrollBarLook.ThumbAppearance.BorderAlpha = Infragistics.Win.Alpha.Opaque

            ' Bands(0) requires at least one band. Without one, the exception is logged and the
            ' layout settings after this line are skipped.
            inObj.DisplayLayout.Bands(0).HeaderVisible = False
            inObj.DisplayLayout.Bands(0).ColHeadersVisible = True

            inObj.DisplayLayout.Scrollbars = Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Clicking a cell selects its row instead of entering the cell.
            inObj.DisplayLayout.Override.CellClickAction = UltraWinGrid.CellClickAction.RowSelect
            inObj.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.None
            inObj.DisplayLayout.Override.SelectTypeCell = UltraWinGrid.SelectType.None
            inObj.DisplayLayout.Override.SelectTypeRow = UltraWinGrid.SelectType.Single


            inObj.DisplayLayout.Scrollbars = Scrollbars.Both
            inObj.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032071" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "036_UltraProgressBar"
    ''' <summary>
    ''' Colors the bar's track and text and the filled portion, whose two back colors can form a
    ''' gradient.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_PROGRESSBAR(ByRef inObj As Infragistics.Win.UltraWinProgressBar.UltraProgressBar)
        Try
            inObj.Appearance.BackColor = ObjSkin_FORMS.Form_ProgressBar_BackColor
            inObj.Appearance.ForeColor = ObjSkin_FORMS.Form_ProgressBar_ForeColor
            inObj.FillAppearance.BackColor = ObjSkin_FORMS.Form_ProgressBar_Fill_BackColor
            inObj.FillAppearance.BackColor2 = ObjSkin_FORMS.Form_ProgressBar_Fill_BackColor2
            inObj.FillAppearance.ForeColor = ObjSkin_FORMS.Form_ProgressBar_Fill_ForeColor

        Catch ex As Exception
            mod_log_ErrorFileWrite("5032073" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "037_UltraCalendarCombo"
    ''' <summary>
    ''' The combo body uses the text box lost-focus colors, so it matches unfocused text boxes on
    ''' the same form. Only the scroll buttons use calendar colors.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_CALENDAR_COMBO(ByRef inObj As UltraCalendarCombo)
        Try
            ' These are the same fields SET_GUI_FORMS_TEXTBOX_LOST_FOCUS applies.
            inObj.Appearance.BackColor = ObjSkin_FORMS.TextBoxLostFocus_BackColor
            inObj.Appearance.ForeColor = ObjSkin_FORMS.TextBoxLostFocus_ForeColor

            inObj.ScrollButtonAppearance.BackColor = ObjSkin_FORMS.Calendar_Header_Button_BackColor
            inObj.ScrollButtonAppearance.ForeColor = ObjSkin_FORMS.Calendar_Header_Button_ForeColor

        Catch ex As Exception
            mod_log_ErrorFileWrite("5032076" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Colors every part of an UltraCalendarLook from the calendar fields of the forms skin: month
    ''' body and header, day-of-week and week headers, normal and trailing days, the active day, and
    ''' a disabled header.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_CALENDAR_LOOK(ByRef inObj As UltraCalendarLook)
        Try
            inObj.MonthAppearance.BackColor = ObjSkin_FORMS.Calendar_Main_BackColor
            inObj.MonthAppearance.BackColor2 = ObjSkin_FORMS.Calendar_Main_BackColor2

            inObj.MonthHeaderAppearance.BackColor = ObjSkin_FORMS.Calendar_Header_BackColor
            inObj.MonthHeaderAppearance.BackColor2 = ObjSkin_FORMS.Calendar_Header_BackColor2
            inObj.MonthHeaderAppearance.ForeColor = ObjSkin_FORMS.Calendar_Header_ForeColor

            inObj.DayOfWeekHeaderAppearance.ForeColor = ObjSkin_FORMS.Calendar_DaysWeeks_Header_ForeColor
            inObj.WeekHeaderAppearance.ForeColor = ObjSkin_FORMS.Calendar_DaysWeeks_Header_ForeColor

            inObj.MonthDayAppearance.ForeColor = ObjSkin_FORMS.Calendar_Days_Main_ForeColor
            inObj.TrailingDayAppearance.ForeColor = ObjSkin_FORMS.Calendar_Days_Inactive_ForeColor
            inObj.ActiveDayAppearance.BackColor = ObjSkin_FORMS.Calendar_Days_Selected_BackColor
            inObj.ActiveDayAppearance.ForeColor = ObjSkin_FORMS.Calendar_Days_Selected_ForeColor

            ' Both disabled back colors use the same field, so a disabled header is drawn flat
            ' without a gradient.
            inObj.MonthHeaderAppearance.BackColorDisabled = ObjSkin_FORMS.Calendar_Disabled_BackColor
            inObj.MonthHeaderAppearance.BackColorDisabled2 = ObjSkin_FORMS.Calendar_Disabled_BackColor
            inObj.MonthHeaderAppearance.ForeColorDisabled = ObjSkin_FORMS.Calendar_Disabled_ForeColor

        Catch ex As Exception
            mod_log_ErrorFileWrite("5032077" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "038_UltraMonthViewMultitera"
    ''' <summary>
    ''' Colors the scroll buttons and disabled state of a multi-month view. The month colors
    ''' themselves come from the UltraCalendarLook styled separately.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_MONTH_MULTI(ByRef inObj As UltraMonthViewMulti)
        Try
            inObj.ScrollButtonAppearance.BackColor = ObjSkin_FORMS.Calendar_Header_Button_BackColor
            inObj.ScrollButtonAppearance.ForeColor = ObjSkin_FORMS.Calendar_Header_Button_ForeColor
            inObj.Appearance.ForeColorDisabled = ObjSkin_FORMS.Calendar_Disabled_ForeColor
            inObj.Appearance.BackColorDisabled = ObjSkin_FORMS.Calendar_Disabled_BackColor
            inObj.Appearance.BackColorDisabled2 = ObjSkin_FORMS.Calendar_Disabled_BackColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032078" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the same assignments as SET_GUI_FORMS_ULTRA_CALENDAR_LOOK with a different log code.
    ''' A change to one needs the same change in the other to keep both calendar kinds matching.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_MONTH_MULTI_LOOK(ByRef inObj As UltraCalendarLook)
        Try
            inObj.MonthAppearance.BackColor = ObjSkin_FORMS.Calendar_Main_BackColor
            inObj.MonthAppearance.BackColor2 = ObjSkin_FORMS.Calendar_Main_BackColor2
            inObj.MonthHeaderAppearance.BackColor = ObjSkin_FORMS.Calendar_Header_BackColor
            inObj.MonthHeaderAppearance.BackColor2 = ObjSkin_FORMS.Calendar_Header_BackColor2
            inObj.MonthHeaderAppearance.ForeColor = ObjSkin_FORMS.Calendar_Header_ForeColor
            inObj.DayOfWeekHeaderAppearance.ForeColor = ObjSkin_FORMS.Calendar_DaysWeeks_Header_ForeColor
            inObj.WeekHeaderAppearance.ForeColor = ObjSkin_FORMS.Calendar_DaysWeeks_Header_ForeColor
            inObj.MonthDayAppearance.ForeColor = ObjSkin_FORMS.Calendar_Days_Main_ForeColor
            inObj.TrailingDayAppearance.ForeColor = ObjSkin_FORMS.Calendar_Days_Inactive_ForeColor
            inObj.ActiveDayAppearance.BackColor = ObjSkin_FORMS.Calendar_Days_Selected_BackColor
            inObj.ActiveDayAppearance.ForeColor = ObjSkin_FORMS.Calendar_Days_Selected_ForeColor
            inObj.MonthHeaderAppearance.BackColorDisabled = ObjSkin_FORMS.Calendar_Disabled_BackColor
            inObj.MonthHeaderAppearance.BackColorDisabled2 = ObjSkin_FORMS.Calendar_Disabled_BackColor
            inObj.MonthHeaderAppearance.ForeColorDisabled = ObjSkin_FORMS.Calendar_Disabled_ForeColor
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032079" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

#Region "039_BUTTONS"

    ''' <summary>
    ''' Keyboard button for forms: colors come from ObjSkin_FORMS instead of ObjSkin_UC, with the
    ''' same style mapping and the same black text for index 2.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_BUTTON_KEYBOARD(ByRef inButton As Misc.UltraButton)
        Try
            inButton.Appearance.ForeColor = ObjSkin_FORMS.Btn_VK_ForeColor
            inButton.Appearance.BackColor = ObjSkin_FORMS.Btn_VK_BackColor_1
            inButton.Appearance.BackColor2 = ObjSkin_FORMS.Btn_VK_BackColor_2

            inButton.PressedAppearance.ForeColor = ObjSkin_FORMS.Btn_VK_ForeColorPressed
            inButton.PressedAppearance.BackColor = ObjSkin_FORMS.Btn_VK_BackColorPressed_1
            inButton.PressedAppearance.BackColor2 = ObjSkin_FORMS.Btn_VK_BackColorPressed_2

            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                    inButton.Appearance.ForeColor = Color.Black
                Case 3
                    inButton.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inButton.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032080" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Styles a general form button for normal, pressed and disabled states.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_BUTTON(ByRef inButton As Misc.UltraButton)
        Try
            inButton.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColor
            inButton.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColor_1
            inButton.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColor_2

            inButton.PressedAppearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorPressed
            inButton.PressedAppearance.BackColor = ObjSkin_FORMS.Btn_BackColorPressed_1
            inButton.PressedAppearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorPressed_2

            ' The disabled look reuses the lost-focus palette, so a disabled button looks the same
            ' as one styled by SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS.
            inButton.Appearance.ForeColorDisabled = ObjSkin_FORMS.Btn_ForeColorLostFocus
            inButton.Appearance.BackColorDisabled = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            inButton.Appearance.BackColorDisabled2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2

            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                    inButton.Appearance.ForeColor = Color.Black
                Case 3
                    inButton.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inButton.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("5032081" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Applies the lost-focus palette to the normal appearance. The pressed and disabled colors set
    ''' by SET_GUI_FORMS_ULTRA_BUTTON stay as they were.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_BUTTON_LOST_FOCUS(ByRef inButton As Misc.UltraButton)
        Try
            inButton.Appearance.BackColor = ObjSkin_FORMS.Btn_BackColorLostFocus_1
            inButton.Appearance.BackColor2 = ObjSkin_FORMS.Btn_BackColorLostFocus_2
            inButton.Appearance.ForeColor = ObjSkin_FORMS.Btn_ForeColorLostFocus
            ' The style block runs after the color assignments, so with index 2 the text ends up
            ' black instead of the lost-focus fore color.
            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                    inButton.Appearance.ForeColor = Color.Black
                Case 3
                    inButton.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inButton.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("50343581" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Inactive state of a button that pairs with SET_GUI_FORMS_ULTRA_BUTTON_TERASE_ACTIVE. Colors
    ''' come from ObjSkin_UC, and switching a button between the two routines changes only its
    ''' colors and style.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_BUTTON_TERASE_INACTIVE(ByRef inButton As Misc.UltraButton)
        Try
            inButton.Appearance.ForeColor = ObjSkin_UC.Utab_Ter_Button_ForeColor
            inButton.Appearance.BackColor = ObjSkin_UC.Utab_Ter_Button_BackColor_1
            inButton.Appearance.BackColor2 = ObjSkin_UC.Utab_Ter_Button_BackColor_2

            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                    inButton.Appearance.ForeColor = Color.Black
                Case 3
                    inButton.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inButton.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("50343582" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Active counterpart of the inactive routine above, using the Active color fields. With index
    ''' 2, the text is still forced to black, so active and inactive buttons then differ only in
    ''' background.
    ''' </summary>
    Public Sub SET_GUI_FORMS_ULTRA_BUTTON_TERASE_ACTIVE(ByRef inButton As Misc.UltraButton)
        Try
            inButton.Appearance.ForeColor = ObjSkin_UC.Utab_Ter_Button_ForeColorActive
            inButton.Appearance.BackColor = ObjSkin_UC.Utab_Ter_Button_BackColorActive_1
            inButton.Appearance.BackColor2 = ObjSkin_UC.Utab_Ter_Button_BackColorActive_2

            Select Case mod_CONFIGURATION.varConfig_SKIN.var_CONFIG_ButtonIndex
                Case 0
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
                Case 1
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPButton
                Case 2
                    inButton.ButtonStyle = UIElementButtonStyle.OfficeXPToolbarButton
                    inButton.Appearance.ForeColor = Color.Black
                Case 3
                    inButton.ButtonStyle = UIElementButtonStyle.Win7Button
                Case 4
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010CommandButton
                Case 5
                    inButton.ButtonStyle = UIElementButtonStyle.Office2010RibbonFluentButton
                Case 6
                    inButton.ButtonStyle = UIElementButtonStyle.Flat
                Case Else
                    inButton.ButtonStyle = UIElementButtonStyle.Button3D
            End Select
        Catch ex As Exception
            mod_log_ErrorFileWrite("50343583" & vbNewLine & ex.ToString)
        End Try
    End Sub

#End Region

End Module
