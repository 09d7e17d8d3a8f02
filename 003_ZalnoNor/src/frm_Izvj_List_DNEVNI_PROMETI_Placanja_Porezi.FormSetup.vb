' Sets up a report form holding an Infragistics chart and grid. The constructor builds and fills
' the display, then picks a border style from configuration. A key handler maps function, arrow,
' plus/minus, letter, Enter and Escape keys to the form's action routines. The chart's
' invalid-data event replaces the chart's empty-data notice with a styled message. Each handler
' catches every exception and writes it to the error log under its own numeric prefix instead of
' letting it escape.
Imports Infragistics.UltraChart
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart

Partial Public Class frm_Izvj_List_DNEVNI_PROMETI_Placanja_Porezi
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the form can attach its event handlers through Handles clauses.
    ''' </summary>
    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid

    Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()
            ' Add any initialization after the InitializeComponent() call.
            Display_GUI()
            ' These display routines run after InitializeComponent, so the designer-created
            ' controls already exist when they are called.
            DisplayGraphAndList()
            SetAllStaticStrings()
            ' When the toolbar setting is on, the form keeps a fixed single border; otherwise it
            ' is shown borderless.
            If mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            ' If any setup step throws, the error is only logged, so the form may still open
            ' partly set up.
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7289000" & vbNewLine & ex.ToString)
        End Try
    End Sub

    Private Sub frm_adminReport_DnevniPromet_List_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyCode = Keys.F1 Then
                StartOption_Graf()
            ElseIf e.KeyCode = Keys.F5 Then
                StartOption_Graf_TEXT()
            ElseIf e.KeyCode = Keys.F6 Then
                StartOption_Graf_ALL()
            ElseIf e.KeyCode = Keys.Oemplus Then
                'plus key pressed
                StartOption_Graf_PLUS()
            ElseIf e.KeyCode = Keys.OemMinus Then
                'minus key pressed
                StartOption_Graf_MINUS()
            ElseIf e.KeyCode = Keys.Left Then
                ' Marking the arrow keys as handled stops the default arrow-key processing from
                ' also acting on them.
                StartOption_Graf_LEFT()
                e.Handled = True
            ElseIf e.KeyCode = Keys.Right Then
                StartOption_Graf_RIGHT()
                e.Handled = True
            ElseIf e.KeyCode = Keys.F8 Then
                StartOption_Graf_LEFT_ALL()
            ElseIf e.KeyCode = Keys.F9 Then
                StartOption_Graf_RIGHT_ALL()
            ElseIf e.KeyCode = Keys.F7 Then
                StartOption_TISAK()
            ElseIf e.KeyCode = Keys.A Then
                'expand all
                StartOption_EXPAND_ALL()
            ElseIf e.KeyCode = Keys.N Then
                'collapse all
                StartOption_COLLAPSE_ALL()
            ElseIf e.KeyCode = Keys.Enter Then
                StartOption_ENTER()
            ElseIf e.KeyCode = Keys.F4 Then
                StartOption_SHOW_HEADERS()

                '########### SYSTEM OPTIONS ###############
            ElseIf e.KeyCode = Keys.F10 Then
                ' ShowDialog blocks this handler until the calculator or calendar dialog closes.
                memFrm_Calculator.ShowDialog()
            ElseIf e.KeyCode = Keys.F11 Then
                memFrm_Calendar.ShowDialog()
            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a modally shown form closes it and returns Cancel to the
                ' caller.
                DialogResult = Windows.Forms.DialogResult.Cancel
            End If
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7289001" & vbNewLine & ex.ToString)
        End Try
    End Sub
#Region "####################### CHART LOGIC #########################################"
    Private Sub UltraChart_Main_InvalidDataReceived(sender As Object, e As ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        Try
            ' Replaces the empty message string
            e.Text = frmReport_DnevPrometPoDanima_Chart_Empty
            e.LabelStyle.FontColor = ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18)
            ' Best-fit sizing lets the chart shrink or grow the 18-point font to fit the plot
            ' area.
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("7289002" & vbNewLine & ex.ToString)
        End Try
    End Sub
#End Region

End Class
