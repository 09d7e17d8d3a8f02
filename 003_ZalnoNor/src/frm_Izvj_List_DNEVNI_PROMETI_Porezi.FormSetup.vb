' Connects keyboard shortcuts to the form's chart, print, grid and helper-tool routines, builds
' the form when it is constructed, and styles the message the chart shows when its bound data is
' invalid. The key handler sends each key to one StartOption routine. Every handler here catches
' its own exceptions and writes them to the error log under a fixed numeric code, so errors never
' reach the caller.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Shared.Events

Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Data.Series

Partial Public Class frm_Izvj_List_DNEVNI_PROMETI_Porezi
    Inherits System.Windows.Forms.Form

    Private WithEvents UltraGrid_Main As Infragistics.Win.UltraWinGrid.UltraGrid

    ''' <summary>
    ''' Only the first matching key branch runs, and keys not listed are ignored.
    ''' </summary>
    Private Sub frm_adminReport_DnevniPromet_List_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' A failing shortcut is logged and swallowed, so the form stays open.
        Try
            'FUNKCIJSKA TIPKA ZA GRAFOVE
            If e.KeyCode = Keys.F1 Then
                StartOption_Graf()
                'FUNKCIJSKA TIPKA ZA TEXT NA GRAFOVIMA
            ElseIf e.KeyCode = Keys.F5 Then
                StartOption_Graf_TEXT()
                'FUNKCIJSKA TIPKA ZA SVE GRAFOVE
            ElseIf e.KeyCode = Keys.F6 Then
                StartOption_Graf_ALL()

            ElseIf e.KeyCode = Keys.Oemplus Then
                StartOption_Graf_PLUS()

            ElseIf e.KeyCode = Keys.OemMinus Then
                StartOption_Graf_MINUS()
                'STRELICE ZA PRIKAZ GRAFOVA LIJEVO I DESNO
            ElseIf e.KeyCode = Keys.Left Then
                StartOption_Graf_LEFT()
                ' Marking the arrow keys as handled stops the same keystroke from being processed
                ' further after the chart has been shifted.
                e.Handled = True
            ElseIf e.KeyCode = Keys.Right Then
                StartOption_Graf_RIGHT()
                e.Handled = True
                'SVE STRELICE ZA PRIKAZ GRAFOVA LIJEVO I DESNO
            ElseIf e.KeyCode = Keys.F8 Then
                StartOption_Graf_LEFT_ALL()
            ElseIf e.KeyCode = Keys.F9 Then
                StartOption_Graf_RIGHT_ALL()
                'FUNKCIJSKI GUMB ZA TISAK
            ElseIf e.KeyCode = Keys.F7 Then
                StartOption_TISAK()

            ElseIf e.KeyCode = Keys.F10 Then
                ' The calculator and calendar are opened modally, so this handler waits until they
                ' are closed.
                mod_STARTUP.memFrm_Calculator.ShowDialog()

            ElseIf e.KeyCode = Keys.F11 Then
                mod_STARTUP.memFrm_Calendar.ShowDialog()

            ElseIf e.KeyCode = Keys.A Then
                StartOption_EXPAND_ALL()

            ElseIf e.KeyCode = Keys.N Then
                StartOption_COLLAPSE_ALL()

            ElseIf e.KeyCode = Keys.Enter Then
                StartOption_ENTER()

            ElseIf e.KeyCode = Keys.F4 Then
                StartOption_SHOW_HEADERS()

            ElseIf e.KeyCode = Keys.Escape Then
                ' Setting DialogResult on a form shown with ShowDialog closes it and returns
                ' Cancel to the caller.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel

            End If

        Catch ex As Exception
            'ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910701" & vbNewLine & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' KOD KOJI SE IZVRSAVA PRI POKRETANJU FORME
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' If any setup step throws, the rest are skipped and the error is only logged, so the
        ' constructed form may be partly set up.
        Try
            Me.InitializeComponent()
            Me.Display_GUI()
            Me.DisplayGraphAndList()
            Me.SetAllStaticStrings()
            'STIL ISPISA NASLOVNE LINIJE
            If mod_CONFIGURATION.varConfig_RAD_OSNOVNO.varConfig_BLUEPOS_TOOLBAR_ON_FORMS = True Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            End If
        Catch ex As Exception
            'ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910700" & vbNewLine & ex.ToString)
        End Try
    End Sub


    ''' <summary>
    ''' Replaces the chart's default invalid-data text with the localized empty-chart message in the
    ''' skin's headline colour. FontSizeBestFit lets the chart scale the 18-point Tahoma font to fit
    ''' the area.
    ''' </summary>
    Private Sub UltraChart_Main_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UltraChart_Main.InvalidDataReceived
        Try
            ' This event will be fired whenever the data which bound to our chart is invalid. 
            e.Text = mod_LANGUAGE.frmReport_DnevPrometPoDanima_Chart_Empty
            e.LabelStyle.FontColor = mod_STARTUP.ObjSkin_FORMS.Form_ForeColor_Headline
            e.LabelStyle.Font = New Font("Tahoma", 18.0F)
            e.LabelStyle.FontSizeBestFit = True
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
        Catch ex As Exception
            'ERROR
            mod_LOG_ERRORS.mod_log_ErrorFileWrite("320910702" & vbNewLine & ex.ToString)
        End Try
    End Sub

End Class
